Namespace Data
''' <summary>
''' データベースプロバイダーの種類
''' </summary>
''' <remarks></remarks>
Public Enum PgDbProviderType

    ''' <summary>
    ''' HiRDBデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    HiRDB

    ''' <summary>
    ''' OleDbデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    OleDb

    ''' <summary>
    ''' Oracle Microsoftデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    Oracle_Microsoft

    ''' <summary>
    ''' Oracle Odpデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    Oracle_Odp

    ''' <summary>
    ''' SQLServerデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    SQLServer

    ''' <summary>
    ''' Customデータプロバイダー
    ''' </summary>
    ''' <remarks></remarks>
    Custom


End Enum

End Namespace
