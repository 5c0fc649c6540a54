' Declares native bindings for encrypting a byte buffer into a file and decrypting one file into
' another, plus the mode and result-code enums those calls use.
Imports System.Runtime.InteropServices

Namespace Common
Friend Class TjCryptLib

#Region "Enums"

    Friend Enum TJCRYPT_TYPE As Byte
        [DEFAULT] = 1
        PASSWORD = 2
        AUTHKEY = 3
    End Enum

    ''' <summary>
    ''' Members have no explicit values, so SUCCESS is 0 and each following code counts up by one.
    ''' </summary>
    Friend Enum TJCRYPT_ERROR As Integer
        SUCCESS
        FAIL
        ARGUMENT_ERROR
        DATA_FORMAT_ERROR
        FILE_ERROR
        MEMORY_ERROR
        ENCRYPT_FAILED
        DECRYPT_FAILED
    End Enum

#End Region

#Region "Functions"

    ''' <summary>
    ''' InputDataLen gives the number of bytes in pInputData to encrypt. With no CharSet set, the
    ''' string arguments are marshalled as ANSI.
    ''' </summary>
    <DllImport("TjCryptLib.dll")>
    Friend Shared Function TjCryptEncryptMemToFile(ByVal pInputData() As Byte, ByVal InputDataLen As UInteger,
                                                   ByVal OutputFileName As String, ByVal CryptType As TJCRYPT_TYPE,
                                                   ByVal Password As String) As TJCRYPT_ERROR
    End Function

    ''' <summary>
    ''' Unlike encryption, this call takes no TJCRYPT_TYPE argument.
    ''' </summary>
    <DllImport("TjCryptLib.dll")>
    Friend Shared Function TjCryptDecryptFileToFile(ByVal InputFileName As String, ByVal OutputFileName As String,
                                                    ByVal Password As String) As TJCRYPT_ERROR
    End Function

#End Region

End Class
End Namespace
