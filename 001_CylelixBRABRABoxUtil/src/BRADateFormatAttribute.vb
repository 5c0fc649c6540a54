''' <summary>
''' 日付書式属性。Format/Parse/Check の動作を変える属性値を保持する。
''' Gengou: 和暦をこの元号(名称・略称・記号・コードのいずれか)で数える。Nothing なら日付自身の元号。
''' FirstMonthOfFiscalYear: 年度開始月(1～12)。0 なら年度でなく暦年で数える。
''' DEFAULT は共有インスタンスなので値を設定できない(設定すると例外)。
''' </summary>
Public Class BRADateFormatAttribute

    ''' <summary>既定の属性(元号指定なし、暦年)。</summary>
    Public Shared ReadOnly [DEFAULT] As New BRADateFormatAttribute(True)

    ''' <summary>
    ''' This is True only through the private constructor used for DEFAULT. The public constructor
    ''' leaves it False, so new instances accept values.
    ''' </summary>
    Private ReadOnly _isDefault As Boolean
    Private _gengou As String
    Private _firstMonthOfFiscalYear As Integer

    Public Sub New()
    End Sub

    Private Sub New(ByVal isDefault As Boolean)
        _isDefault = isDefault
    End Sub

    Public Property Gengou() As String
        Get
            Return _gengou
        End Get
        Set(ByVal value As String)
            CheckSettable("Gengou", value)
            _gengou = value
        End Set
    End Property

    Public Property FirstMonthOfFiscalYear() As Integer
        Get
            Return _firstMonthOfFiscalYear
        End Get
        Set(ByVal value As Integer)
            ' The settability check runs before the range check, so setting DEFAULT fails with the
            ' settability error even for an out-of-range value.
            CheckSettable("FirstMonthOfFiscalYear", value.ToString())
            ' A negative value or one above 12 throws, and the stored value stays unchanged.
            If value < 0 OrElse value > 12 Then
                Throw ExceptionManager.GetException(125, "FirstMonthOfFiscalYear", value.ToString())
            End If
            _firstMonthOfFiscalYear = value
        End Set
    End Property

    Private Sub CheckSettable(ByVal propertyName As String, ByVal value As String)
        If _isDefault Then
            Throw ExceptionManager.GetException(130, "set_" & propertyName, propertyName, value)
        End If
    End Sub

End Class
