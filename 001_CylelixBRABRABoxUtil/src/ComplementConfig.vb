' Reads the three complement templates (general date, era start and fiscal year) from the
' application's appSettings once, when the object is built, and exposes them read-only. A key that
' is absent falls back to its built-in default. The values are passed on as text, and
' ComplementData parses and checks them.
Imports System.Configuration

Friend Class ComplementConfig

    ''' <summary>
    ''' The defaults use the template syntax that ComplementData parses: each part is either fixed
    ''' digits or a bracketed placeholder such as [N], [S] or [F], and a zone follows, which must be
    ''' LOCAL.
    ''' </summary>
    Private Const DEFAULT_COMPLEMENT_DATE As String = "[N]/01/01 00:00:00 LOCAL"
    Private Const DEFAULT_FIRST_DATE_OF_ERA As String = "[S]/[S] 00:00:00 LOCAL"
    Private Const DEFAULT_COMPLEMENT_FISCAL_YEAR As String = "[N]/[F]/01 00:00:00 LOCAL"

    Private Const KEY_COMPLEMENT_DATE As String = "BRADateFormat_Complement_Date"
    Private Const KEY_FIRST_DATE_OF_ERA As String = "BRADateFormat_Complement_First_Date_Of_Era"
    Private Const KEY_COMPLEMENT_FISCAL_YEAR As String = "BRADateFormat_Complement_Fiscal_Year"

    Private complementDateConfig As String
    Private complementFirstDateOfEraConfig As String
    Private complementFiscalYearConfig As String

    Friend ReadOnly Property ComplementDate As String
        Get
            Return complementDateConfig
        End Get
    End Property

    Friend ReadOnly Property ComplementFirstDateOfEra As String
        Get
            Return complementFirstDateOfEraConfig
        End Get
    End Property

    Friend ReadOnly Property ComplementFiscalYear As String
        Get
            Return complementFiscalYearConfig
        End Get
    End Property

    Friend Sub New()
        complementDateConfig = ConfigurationManager.AppSettings(KEY_COMPLEMENT_DATE)
        complementFirstDateOfEraConfig = ConfigurationManager.AppSettings(KEY_FIRST_DATE_OF_ERA)
        complementFiscalYearConfig = ConfigurationManager.AppSettings(KEY_COMPLEMENT_FISCAL_YEAR)

        ' Only a missing key (Nothing) gets the default. A value that is present but malformed is
        ' kept and is rejected later, when ComplementData parses it.
        If complementDateConfig Is Nothing Then complementDateConfig = DEFAULT_COMPLEMENT_DATE
        If complementFirstDateOfEraConfig Is Nothing Then complementFirstDateOfEraConfig = DEFAULT_FIRST_DATE_OF_ERA
        If complementFiscalYearConfig Is Nothing Then complementFiscalYearConfig = DEFAULT_COMPLEMENT_FISCAL_YEAR
    End Sub

End Class
