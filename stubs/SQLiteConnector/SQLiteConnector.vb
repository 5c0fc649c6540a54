' DATABASE CONNECTOR for the BRAfw framework (004) over SQLite. The framework loads its provider
' connector by the names in the configuration (DB_Type=Custom, DB_ConnectorAssemblyPath,
' DB_ConnectorAssemblyName, DB_ProviderFactoryClassPath, DB_ConnectorClassPath); the connectors it
' was built for (HiRDB, Oracle, SQL Server) have no server here, so this one serves SQLite through
' the System.Data.SQLite package. Own code: the two framework interfaces, nothing more.
Imports System.Data.SQLite
Imports Cylelix.BRA.BRABox.BRAfw.Common.Data

''' <summary>Creates the SQLite ADO.NET objects the framework works with.</summary>
Public Class SQLiteProviderFactory
    Implements IDbProviderFactory

    Public ReadOnly Property GetConnection As IDbConnection Implements IDbProviderFactory.GetConnection
        Get
            Return New SQLiteConnection()
        End Get
    End Property

    Public ReadOnly Property GetCommand As IDbCommand Implements IDbProviderFactory.GetCommand
        Get
            Return New SQLiteCommand()
        End Get
    End Property

    Public ReadOnly Property GetParameterType As Type Implements IDbProviderFactory.GetParameterType
        Get
            Return GetType(SQLiteParameter)
        End Get
    End Property

    Public ReadOnly Property GetDbDataAdapterType As Type Implements IDbProviderFactory.GetDbDataAdapterType
        Get
            Return GetType(SQLiteDataAdapter)
        End Get
    End Property

    ''' <summary>SQLite runs a command on a connection with an open transaction only inside it.</summary>
    Public ReadOnly Property GetIncludeCommandInTransaction As Boolean Implements IDbProviderFactory.GetIncludeCommandInTransaction
        Get
            Return True
        End Get
    End Property

End Class

''' <summary>Maps the framework's provider column types onto SQLite parameters.</summary>
Public Class SQLiteConnector
    Implements IDbConnector

    ''' <summary>Character types become String, numeric types their width, date/time types DateTime or Time, LOB/RAW types Binary.</summary>
    Public Function ConvertPgDbTypeToDbType(pgDbType As PgDbType) As DbType Implements IDbConnector.ConvertPgDbTypeToDbType
        Dim name As String = pgDbType.ToString()
        If name.Contains("Date") OrElse name.EndsWith("TimeStamp") Then Return DbType.DateTime
        If name.EndsWith("Time") Then Return DbType.Time
        If name.EndsWith("SmallInt") Then Return DbType.Int16
        If name.EndsWith("Integer") OrElse name.EndsWith("Int") Then Return DbType.Int32
        If name.EndsWith("Decimal") OrElse name.EndsWith("Number") Then Return DbType.Decimal
        If name.EndsWith("Float") Then Return DbType.Double
        If name.EndsWith("Blob") OrElse name.EndsWith("Binary") OrElse name.EndsWith("Raw") OrElse name.EndsWith("Image") Then Return DbType.Binary
        Return DbType.String
    End Function

    ''' <summary>True when the value is null or converts to the column's type.</summary>
    Public Function CheckParameterValue(pgDbType As PgDbType, value As Object) As Boolean Implements IDbConnector.CheckParameterValue
        Try
            GetParameterValue(pgDbType, value)
            Return True
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            Return False
        End Try
    End Function

    ''' <summary>Null becomes DBNull; other values are converted to the column's type.</summary>
    Public Function GetParameterValue(pgDbType As PgDbType, value As Object) As Object Implements IDbConnector.GetParameterValue
        If value Is Nothing OrElse value Is DBNull.Value Then
            Return DBNull.Value
        End If
        Dim culture As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Select Case ConvertPgDbTypeToDbType(pgDbType)
            Case DbType.DateTime : Return Convert.ToDateTime(value, culture)
            Case DbType.Time : Return If(TypeOf value Is TimeSpan, value, TimeSpan.Parse(Convert.ToString(value, culture), culture))
            Case DbType.Int16 : Return Convert.ToInt16(value, culture)
            Case DbType.Int32 : Return Convert.ToInt32(value, culture)
            Case DbType.Decimal : Return Convert.ToDecimal(value, culture)
            Case DbType.Double : Return Convert.ToDouble(value, culture)
            Case DbType.Binary : Return CType(value, Byte())
            Case Else : Return Convert.ToString(value, culture)
        End Select
    End Function

    ''' <summary>Length of a string or byte value; 0 (provider decides) for the rest.</summary>
    Public Function GetParameterSize(pgDbType As PgDbType, value As Object) As Integer Implements IDbConnector.GetParameterSize
        Dim converted As Object = GetParameterValue(pgDbType, value)
        If TypeOf converted Is String Then Return CStr(converted).Length
        If TypeOf converted Is Byte() Then Return CType(converted, Byte()).Length
        Return 0
    End Function

End Class
