' Holds the values of medical-expense detail forms and their continuation pages in four plain data
' classes. KOB560 and KOB570 carry the main page of each form, and KOB565 and KOB575 carry the
' continuation rows. Every property is a direct get/set over a private backing field, with no
' constructor, validation, defaulting or computation, so totals and derived amounts must be worked
' out before they are assigned. Amounts are Nullable(Of Long), which keeps an amount that was
' never given (Nothing) apart from zero. Repeating rows are held as lists of untyped rows, next to
' scalar properties for a single row.
Option Explicit On
Option Strict On
''' <summary>
''' [医療費の明細]のModel
''' </summary>
Public Class IryouhiMeisai_KOB560Model
    ''' <summary>
''' [医療費通知に関する事項_医療費の額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費通知に関する事項_医療費の額 As Nullable(Of Long)
    ''' <summary>
    ''' Nothing here means the amount was not given, which is not the same as 0; reading .Value
    ''' while it is Nothing throws InvalidOperationException, so readers should test HasValue or
    ''' call GetValueOrDefault first.
    ''' </summary>
    Public Property 医療費通知に関する事項_医療費の額 As Nullable(Of Long)
        Get
            Return _医療費通知に関する事項_医療費の額
        End Get
        Set(value As Nullable(Of Long))
            ' Stores the value exactly as passed, so negative amounts and Nothing are both
            ' accepted without any check.
            _医療費通知に関する事項_医療費の額 = value
        End Set
    End Property

    ''' <summary>
''' [医療費通知に関する事項_その年中に実際に支払った医療費の額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費通知に関する事項_その年中に実際に支払った医療費の額 As Nullable(Of Long)
    ''' <summary>
    ''' No code ties this amount to 医療費の額 or to the 補填 amount below; each is assigned on its own,
    ''' and nothing checks any relation between them.
    ''' </summary>
    Public Property 医療費通知に関する事項_その年中に実際に支払った医療費の額 As Nullable(Of Long)
        Get
            Return _医療費通知に関する事項_その年中に実際に支払った医療費の額
        End Get
        Set(value As Nullable(Of Long))
            _医療費通知に関する事項_その年中に実際に支払った医療費の額 = value
        End Set
    End Property

    ''' <summary>
''' [医療費通知に関する事項_生命保険や社会保険などで補填される金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費通知に関する事項_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
    ''' <summary>
    ''' With Visual Basic's lifted operators, arithmetic on Nullable(Of Long) yields Nothing if
    ''' either side is Nothing; for example, 50000 minus an unset 補填 amount gives Nothing, not
    ''' 50000, so callers that subtract must decide how to treat an unset value.
    ''' </summary>
    Public Property 医療費通知に関する事項_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
        Get
            Return _医療費通知に関する事項_生命保険や社会保険などで補填される金額
        End Get
        Set(value As Nullable(Of Long))
            _医療費通知に関する事項_生命保険や社会保険などで補填される金額 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細 As List(Of List(Of Object))
    ''' <summary>
    ''' Starts as Nothing because the class has no constructor, so a list must be assigned before
    ''' rows are added. The getter returns the stored list itself, so rows added or changed through
    ''' it change this model. Each row is a List(Of Object); under Option Strict On a cell must be
    ''' cast explicitly, for example CType(row(0), String), and this class does not define which
    ''' column sits at which index.
    ''' </summary>
    Public Property 医療費の明細_明細 As List(Of List(Of Object))
        Get
            Return _医療費の明細_明細
        End Get
        Set(value As List(Of List(Of Object)))
            _医療費の明細_明細 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_医療を受けた方の氏名]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_医療を受けた方の氏名 As String
    ''' <summary>
    ''' The scalar 明細 properties are independent of the row list above; setting one neither adds nor
    ''' edits a row, and editing a row does not update these properties.
    ''' </summary>
    Public Property 医療費の明細_明細_医療を受けた方の氏名 As String
        Get
            Return _医療費の明細_明細_医療を受けた方の氏名
        End Get
        Set(value As String)
            _医療費の明細_明細_医療を受けた方の氏名 = value
        End Set
    End Property
    Private _fk As String
    Public Property fk As String
        Get
            Return _fk
        End Get
        Set(value As String)
            _fk = value
        End Set
    End Property
    Private _fl As String
    Public Property fl As String
        Get
            Return _fl
        End Get
        Set(value As String)
            _fl = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_医療費の区分_医薬品購入]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_医療費の区分_医薬品購入 As String
    ''' <summary>
    ''' The three category properties are Strings rather than Booleans, so any text, an empty string
    ''' or Nothing may be stored, and nothing here stops more than one category from being set at
    ''' once.
    ''' </summary>
    Public Property 医療費の明細_明細_医療費の区分_医薬品購入 As String
        Get
            Return _医療費の明細_明細_医療費の区分_医薬品購入
        End Get
        Set(value As String)
            _医療費の明細_明細_医療費の区分_医薬品購入 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_医療費の区分_介護保険サービス]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_医療費の区分_介護保険サービス As String
    Public Property 医療費の明細_明細_医療費の区分_介護保険サービス As String
        Get
            Return _医療費の明細_明細_医療費の区分_介護保険サービス
        End Get
        Set(value As String)
            _医療費の明細_明細_医療費の区分_介護保険サービス = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_医療費の区分_その他の医療費]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_医療費の区分_その他の医療費 As String
    Public Property 医療費の明細_明細_医療費の区分_その他の医療費 As String
        Get
            Return _医療費の明細_明細_医療費の区分_その他の医療費
        End Get
        Set(value As String)
            _医療費の明細_明細_医療費の区分_その他の医療費 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_支払った医療費の額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_支払った医療費の額 As Nullable(Of Long)
    ''' <summary>
    ''' Same Nothing-versus-zero rule as the notice amounts; an unset row amount stays Nothing and
    ''' is never treated as 0 by this class.
    ''' </summary>
    Public Property 医療費の明細_明細_支払った医療費の額 As Nullable(Of Long)
        Get
            Return _医療費の明細_明細_支払った医療費の額
        End Get
        Set(value As Nullable(Of Long))
            _医療費の明細_明細_支払った医療費の額 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細_明細_生命保険や社会保険などで補填される金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細_明細_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
    ''' <summary>
    ''' Nothing checks that the covered amount stays within the paid amount; for example, paid 30000
    ''' with covered 45000 is stored as given.
    ''' </summary>
    Public Property 医療費の明細_明細_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
        Get
            Return _医療費の明細_明細_生命保険や社会保険などで補填される金額
        End Get
        Set(value As Nullable(Of Long))
            _医療費の明細_明細_生命保険や社会保険などで補填される金額 = value
        End Set
    End Property

    ''' <summary>
''' [控除額の計算_所得金額の合計額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _控除額の計算_所得金額の合計額 As Nullable(Of Long)
    ''' <summary>
    ''' Stored as given; this class derives nothing from the total income amount.
    ''' </summary>
    Public Property 控除額の計算_所得金額の合計額 As Nullable(Of Long)
        Get
            Return _控除額の計算_所得金額の合計額
        End Get
        Set(value As Nullable(Of Long))
            _控除額の計算_所得金額の合計額 = value
        End Set
    End Property

    ''' <summary>
''' [控除額の計算_Eと10万円のいずれか少ない方の金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _控除額の計算_Eと10万円のいずれか少ない方の金額 As Nullable(Of Long)
    ''' <summary>
    ''' The setter keeps whatever is passed and takes no minimum itself; for example, assigning
    ''' 250000 stores 250000, so the limit the name describes must be applied before the value is
    ''' set.
    ''' </summary>
    Public Property 控除額の計算_Eと10万円のいずれか少ない方の金額 As Nullable(Of Long)
        Get
            Return _控除額の計算_Eと10万円のいずれか少ない方の金額
        End Get
        Set(value As Nullable(Of Long))
            _控除額の計算_Eと10万円のいずれか少ない方の金額 = value
        End Set
    End Property

End Class
''' <summary>
''' [医療費の明細つづき]のModel
''' </summary>
Public Class IryouhiMeisai_KOB565Model
    ''' <summary>
''' [医療費の明細つづき_明細]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細 As List(Of List(Of Object))
    ''' <summary>
    ''' Mirrors the KOB560 detail members but has no notice totals and no deduction fields, so those
    ''' values exist only on a KOB560 instance. This list likewise starts as Nothing, and the getter
    ''' hands out the stored list itself.
    ''' </summary>
    Public Property 医療費の明細つづき_明細 As List(Of List(Of Object))
        Get
            Return _医療費の明細つづき_明細
        End Get
        Set(value As List(Of List(Of Object)))
            _医療費の明細つづき_明細 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_医療を受けた方の氏名]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_医療を受けた方の氏名 As String
    ''' <summary>
    ''' Independent of the row list, as on KOB560: setting this does not create or change a row.
    ''' </summary>
    Public Property 医療費の明細つづき_明細_医療を受けた方の氏名 As String
        Get
            Return _医療費の明細つづき_明細_医療を受けた方の氏名
        End Get
        Set(value As String)
            _医療費の明細つづき_明細_医療を受けた方の氏名 = value
        End Set
    End Property
    Private _fm As String
    Public Property fm As String
        Get
            Return _fm
        End Get
        Set(value As String)
            _fm = value
        End Set
    End Property
    Private _fn As String
    Public Property fn As String
        Get
            Return _fn
        End Get
        Set(value As String)
            _fn = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_医療費の区分_医薬品購入]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_医療費の区分_医薬品購入 As String
    ''' <summary>
    ''' A String category like its KOB560 counterpart, so any text or Nothing is accepted, and
    ''' several categories may be set together.
    ''' </summary>
    Public Property 医療費の明細つづき_明細_医療費の区分_医薬品購入 As String
        Get
            Return _医療費の明細つづき_明細_医療費の区分_医薬品購入
        End Get
        Set(value As String)
            _医療費の明細つづき_明細_医療費の区分_医薬品購入 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_医療費の区分_介護保険サービス]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_医療費の区分_介護保険サービス As String
    Public Property 医療費の明細つづき_明細_医療費の区分_介護保険サービス As String
        Get
            Return _医療費の明細つづき_明細_医療費の区分_介護保険サービス
        End Get
        Set(value As String)
            _医療費の明細つづき_明細_医療費の区分_介護保険サービス = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_医療費の区分_その他の医療費]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_医療費の区分_その他の医療費 As String
    Public Property 医療費の明細つづき_明細_医療費の区分_その他の医療費 As String
        Get
            Return _医療費の明細つづき_明細_医療費の区分_その他の医療費
        End Get
        Set(value As String)
            _医療費の明細つづき_明細_医療費の区分_その他の医療費 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_支払った医療費の額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_支払った医療費の額 As Nullable(Of Long)
    ''' <summary>
    ''' Nullable(Of Long); Nothing stays distinct from zero, and reading .Value while unset throws.
    ''' </summary>
    Public Property 医療費の明細つづき_明細_支払った医療費の額 As Nullable(Of Long)
        Get
            Return _医療費の明細つづき_明細_支払った医療費の額
        End Get
        Set(value As Nullable(Of Long))
            _医療費の明細つづき_明細_支払った医療費の額 = value
        End Set
    End Property

    ''' <summary>
''' [医療費の明細つづき_明細_生命保険や社会保険などで補填される金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _医療費の明細つづき_明細_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
    ''' <summary>
    ''' Not checked against the paid amount on the same row, so a covered amount larger than the
    ''' paid amount is accepted.
    ''' </summary>
    Public Property 医療費の明細つづき_明細_生命保険や社会保険などで補填される金額 As Nullable(Of Long)
        Get
            Return _医療費の明細つづき_明細_生命保険や社会保険などで補填される金額
        End Get
        Set(value As Nullable(Of Long))
            _医療費の明細つづき_明細_生命保険や社会保険などで補填される金額 = value
        End Set
    End Property

End Class
''' <summary>
''' [特定一般用医薬品等購入費の明細]のModel
''' </summary>
Public Class IryouhiMeisai_KOB570Model
    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査 As String
    ''' <summary>
    ''' Each kind of checkup below is its own String property rather than one selection, so any
    ''' combination may be set, and none of them is required by this class.
    ''' </summary>
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種 As String
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断 As String
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査 As String
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診 As String
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分 As String
    ''' <summary>
    ''' 区分 and 取組内容 for the other activity are stored separately; either may be set without the
    ''' other, and nothing checks that they agree.
    ''' </summary>
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容 As String
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容 = value
        End Set
    End Property

    ''' <summary>
''' [申告する方の健康の保持増進及び疾病の予防への取組_発行者名]共通の値
''' </summary>
''' <remarks></remarks>
    Private _申告する方の健康の保持増進及び疾病の予防への取組_発行者名 As String
    ''' <summary>
    ''' A plain String that starts as Nothing rather than an empty string, like every String
    ''' property here, so readers should allow for Nothing.
    ''' </summary>
    Public Property 申告する方の健康の保持増進及び疾病の予防への取組_発行者名 As String
        Get
            Return _申告する方の健康の保持増進及び疾病の予防への取組_発行者名
        End Get
        Set(value As String)
            _申告する方の健康の保持増進及び疾病の予防への取組_発行者名 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細_明細]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細_明細 As List(Of List(Of Object))
    ''' <summary>
    ''' Same shape as the other 明細 lists: Nothing until assigned, returned by reference, and made of
    ''' untyped rows that need explicit casts under Option Strict On.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細_明細 As List(Of List(Of Object))
        Get
            Return _特定一般用医薬品等購入費の明細_明細
        End Get
        Set(value As List(Of List(Of Object)))
            _特定一般用医薬品等購入費の明細_明細 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細_明細_薬局などの支払先の名称]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細_明細_薬局などの支払先の名称 As String
    ''' <summary>
    ''' The payee and medicine names are separate from the rows in the list above; writing them does
    ''' not touch any row.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細_明細_薬局などの支払先の名称 As String
        Get
            Return _特定一般用医薬品等購入費の明細_明細_薬局などの支払先の名称
        End Get
        Set(value As String)
            _特定一般用医薬品等購入費の明細_明細_薬局などの支払先の名称 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細_明細_医薬品の名称]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細_明細_医薬品の名称 As String
    Public Property 特定一般用医薬品等購入費の明細_明細_医薬品の名称 As String
        Get
            Return _特定一般用医薬品等購入費の明細_明細_医薬品の名称
        End Get
        Set(value As String)
            _特定一般用医薬品等購入費の明細_明細_医薬品の名称 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細_明細_支払った金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細_明細_支払った金額 As Nullable(Of Long)
    ''' <summary>
    ''' Nullable(Of Long), so an unset paid amount is Nothing; with lifted arithmetic, any sum that
    ''' includes it also becomes Nothing.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細_明細_支払った金額 As Nullable(Of Long)
        Get
            Return _特定一般用医薬品等購入費の明細_明細_支払った金額
        End Get
        Set(value As Nullable(Of Long))
            _特定一般用医薬品等購入費の明細_明細_支払った金額 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細_明細_うち生命保険や社会保険などで補填される金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細_明細_うち生命保険や社会保険などで補填される金額 As Nullable(Of Long)
    ''' <summary>
    ''' Not checked against the paid amount; for example, paid 2000 with covered 3000 is stored
    ''' unchanged.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細_明細_うち生命保険や社会保険などで補填される金額 As Nullable(Of Long)
        Get
            Return _特定一般用医薬品等購入費の明細_明細_うち生命保険や社会保険などで補填される金額
        End Get
        Set(value As Nullable(Of Long))
            _特定一般用医薬品等購入費の明細_明細_うち生命保険や社会保険などで補填される金額 = value
        End Set
    End Property

End Class
''' <summary>
''' [特定一般用医薬品等購入費の明細つづき]のModel
''' </summary>
Public Class IryouhiMeisai_KOB575Model
    ''' <summary>
''' [特定一般用医薬品等購入費の明細つづき_明細]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細つづき_明細 As List(Of List(Of Object))
    ''' <summary>
    ''' Mirrors the KOB570 detail members but has none of the 取組 fields or the issuer name, so those
    ''' exist only on a KOB570 instance. The list starts as Nothing and is returned by reference.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細つづき_明細 As List(Of List(Of Object))
        Get
            Return _特定一般用医薬品等購入費の明細つづき_明細
        End Get
        Set(value As List(Of List(Of Object)))
            _特定一般用医薬品等購入費の明細つづき_明細 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細つづき_明細_薬局などの支払先の名称]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細つづき_明細_薬局などの支払先の名称 As String
    ''' <summary>
    ''' Independent of the row list; setting this neither adds nor edits a row.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細つづき_明細_薬局などの支払先の名称 As String
        Get
            Return _特定一般用医薬品等購入費の明細つづき_明細_薬局などの支払先の名称
        End Get
        Set(value As String)
            _特定一般用医薬品等購入費の明細つづき_明細_薬局などの支払先の名称 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細つづき_明細_医薬品の名称]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細つづき_明細_医薬品の名称 As String
    Public Property 特定一般用医薬品等購入費の明細つづき_明細_医薬品の名称 As String
        Get
            Return _特定一般用医薬品等購入費の明細つづき_明細_医薬品の名称
        End Get
        Set(value As String)
            _特定一般用医薬品等購入費の明細つづき_明細_医薬品の名称 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細つづき_明細_支払った金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細つづき_明細_支払った金額 As Nullable(Of Long)
    ''' <summary>
    ''' Nothing means not given, and it stays distinct from 0; .Value throws while it is unset.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細つづき_明細_支払った金額 As Nullable(Of Long)
        Get
            Return _特定一般用医薬品等購入費の明細つづき_明細_支払った金額
        End Get
        Set(value As Nullable(Of Long))
            _特定一般用医薬品等購入費の明細つづき_明細_支払った金額 = value
        End Set
    End Property

    ''' <summary>
''' [特定一般用医薬品等購入費の明細つづき_明細_うち生命保険や社会保険などで補填される金額]共通の値
''' </summary>
''' <remarks></remarks>
    Private _特定一般用医薬品等購入費の明細つづき_明細_うち生命保険や社会保険などで補填される金額 As Nullable(Of Long)
    ''' <summary>
    ''' Stored without any comparison to the paid amount, like the matching KOB570 property.
    ''' </summary>
    Public Property 特定一般用医薬品等購入費の明細つづき_明細_うち生命保険や社会保険などで補填される金額 As Nullable(Of Long)
        Get
            Return _特定一般用医薬品等購入費の明細つづき_明細_うち生命保険や社会保険などで補填される金額
        End Get
        Set(value As Nullable(Of Long))
            _特定一般用医薬品等購入費の明細つづき_明細_うち生命保険や社会保険などで補填される金額 = value
        End Set
    End Property

End Class
