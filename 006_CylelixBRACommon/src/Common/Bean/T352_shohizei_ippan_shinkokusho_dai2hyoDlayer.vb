' Four holders with no behavior for T352_shohizei_ippan_shinkokusho_dai2hyo data. Two carry a
' whole record, and two carry the same key pair: an Integer Kaik_nen_date and a String
' Jgynusi_mei. Properties only store and return their fields, so the key parts default to 0 and
' Nothing.
Namespace Common.Bean

Public Class T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_InsertT352_shohizei_ippan_shinkokusho_dai2hyoIn
    ''' <summary>
    ''' Holds the record assigned by the caller, unchecked.
    ''' </summary>
    Private _T352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo

    Public Property T352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo
        Get
            Return _T352_shohizei_ippan_shinkokusho_dai2hyo
        End Get
        Set(value As T352_shohizei_ippan_shinkokusho_dai2hyo)
            _T352_shohizei_ippan_shinkokusho_dai2hyo = value
        End Set
    End Property

End Class

''' <summary>
''' Key pair with the same shape as the Delete key class below. The Integer part reads 0 and the
''' String part Nothing until set, and neither part is checked.
''' </summary>
Public Class T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyoIn

    Private _Kaik_nen_date As Integer
    Private _Jgynusi_mei As String

    Public Property Kaik_nen_date As Integer
        Get
            Return _Kaik_nen_date
        End Get
        Set(value As Integer)
            _Kaik_nen_date = value
        End Set
    End Property
    Public Property Jgynusi_mei As String
        Get
            Return _Jgynusi_mei
        End Get
        Set(value As String)
            _Jgynusi_mei = value
        End Set
    End Property

End Class

''' <summary>
''' Carries back one record. No flag here tells a set property from one that was never assigned.
''' </summary>
Public Class T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyoOut

    Private _T352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo

    Public Property T352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo
        Get
            Return _T352_shohizei_ippan_shinkokusho_dai2hyo
        End Get
        Set(value As T352_shohizei_ippan_shinkokusho_dai2hyo)
            _T352_shohizei_ippan_shinkokusho_dai2hyo = value
        End Set
    End Property

End Class

''' <summary>
''' Same key pair as the Select key class but a distinct type. A Select key object cannot be reused
''' for deletion without copying both properties.
''' </summary>
Public Class T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_DeleteT352_shohizei_ippan_shinkokusho_dai2hyoIn

    Private _Kaik_nen_date As Integer
    Private _Jgynusi_mei As String

    Public Property Kaik_nen_date As Integer
        Get
            Return _Kaik_nen_date
        End Get
        Set(value As Integer)
            _Kaik_nen_date = value
        End Set
    End Property
    Public Property Jgynusi_mei As String
        Get
            Return _Jgynusi_mei
        End Get
        Set(value As String)
            _Jgynusi_mei = value
        End Set
    End Property

End Class

End Namespace
