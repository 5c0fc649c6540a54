Namespace Data
''' <summary>
''' プロバイダ依存のデータベース型
''' </summary>
''' <remarks></remarks>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
Public Enum PgDbType
    ''' <summary>
    ''' The provider types use explicit, contiguous values: HiRDB members take 0 to 14, Oracle 15 to
    ''' 24 and SQL Server 25 to 33. Reordering the members keeps each value, but changing a number
    ''' changes what any stored integer means.
    ''' </summary>
    HiRDBBlob = 0
    HiRDBChar = 1
    HiRDBDate = 2
    HiRDBDecimal = 3
    HiRDBFloat = 4
    HiRDBInteger = 5
    HiRDBMChar = 6
    HiRDBMVarChar = 7
    HiRDBNChar = 8
    HiRDBNVarChar = 9
    HiRDBSmallInt = 10
    HiRDBTime = 11
    HiRDBVarChar = 12
    HiRDBBinary = 13
    HiRDBTimeStamp = 14
    ''' <summary>
    ''' The Oracle block starts right after HiRDBTimeStamp = 14. A new HiRDB member therefore needs
    ''' a free number, or every value that follows would shift.
    ''' </summary>
    OracleBlob = 15
    OracleChar = 16
    OracleClob = 17
    OracleDate = 18
    OracleNChar = 19
    OracleNumber = 20
    OracleNVarChar2 = 21
    OracleRaw = 22
    OracleVarChar2 = 23
    OracleTimeStamp = 24
    ''' <summary>
    ''' The SQL Server block runs from 25 to 33, so the next free value for any provider is 34.
    ''' </summary>
    SQLServerChar = 25
    SQLServerDateTime = 26
    SQLServerDecimal = 27
    SQLServerFloat = 28
    SQLServerImage = 29
    SQLServerInt = 30
    SQLServerNChar = 31
    SQLServerNVarChar = 32
    SQLServerVarChar = 33
End Enum
End Namespace
