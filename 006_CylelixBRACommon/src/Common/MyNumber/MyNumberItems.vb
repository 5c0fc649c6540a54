' Builds the My Number entry rows for a tax return: first the taxpayer, then the spouse,
' qualifying dependents, full-time family workers and a relative with retirement income, each read
' from the table records passed in. Numbers already entered are carried over from the instance
' held in UserInfo.PrintMyNumberItems. A row is identified by its Kisairan category plus an index,
' and lookups, the empty-number check and the command-line text form all use that pair. Numbers
' read back from that text must pass MyNumberUtil's check-digit test, and MyNumberLogUtil appends
' one CSV line for each output.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

Imports Cylelix.BRA.BRAMessage
#If Not IsQAOne Then
Imports Cylelix.BRA.BRALogger
#End If

Namespace Common.MyNumber

  ''' <summary>
  ''' マイナンバー記載欄の一覧を提供します。
  ''' </summary>
  ''' <remarks></remarks>
  Public Class MyNumberItems

    ''' <summary>
    ''' マイナンバー記載欄の項目を表します。
    ''' </summary>
    Public Interface IItem

      ''' <summary>
      ''' 記載欄分類を取得します。
      ''' </summary>
      ReadOnly Property 記載欄 As Kisairan

      ''' <summary>
      ''' 記載欄分類を表す文字列を取得します。
      ''' </summary>
      ReadOnly Property 記載欄DisplayText As String

      ''' <summary>
      ''' 同一の記載欄分類が複数現れうる場合のインデックス（0 始まり）を取得します。
      ''' </summary>
      ReadOnly Property [Index] As Integer

      ''' <summary>
      ''' 氏名を取得します。
      ''' </summary>
      ReadOnly Property 氏名 As String

      ''' <summary>
      ''' 生年元号を取得します。
      ''' </summary>
      ReadOnly Property 生年元号 As Byte?

      ''' <summary>
      ''' 生年月日を取得します。
      ''' </summary>
      ReadOnly Property 生年月日 As Date?

      ''' <summary>
      ''' 続柄を取得します。
      ''' </summary>
      ReadOnly Property 続柄 As String

      ''' <summary>
      ''' マイナンバーを取得または設定します。
      ''' </summary>
      Property マイナンバー As String

    End Interface ' IItem

    ''' <summary>
    ''' 各記載欄の分類を表します。
    ''' </summary>
    Public Enum Kisairan
      ''' <summary>
      ''' 納税者本人
      ''' </summary>
      納税者本人 = 0

      ''' <summary>
      ''' 配偶者にかかる事項
      ''' </summary>
      配偶者控除

      ''' <summary>
      ''' 親族に関する事項
      ''' </summary>
      扶養控除

      ''' <summary>
      ''' 専従者の氏名・生年月日・マイナンバー
      ''' </summary>
      事業専従者

      ''' <summary>
      ''' 同一生計配偶者の氏名・生年月日・マイナンバー
      ''' </summary>
      同一生計配偶者

      ''' <summary>
      ''' 退職所得のある親族の氏名・生年月日・マイナンバー
      ''' </summary>
      退職所得のある親族

    End Enum ' Kisairan

    ''' <summary>
    ''' V05.00 項目定義書 1.マイナンバーなどの取り扱い（別紙）
    ''' </summary>
    ''' <remarks>
    ''' 0.Aマイナンバー保持種別  = 1.マイナンバーなどの取り扱い（別紙）
    ''' </remarks>
    Public Shared Function GetInstance(arg会計年度 As Integer?, t200第一表 As T200_snkb1, t201第二表 As T201_snkb2, t212専従者List As List(Of T212_snkb2jgsms), t213扶養者List As List(Of T213_sytkj2fysms), t204所得控除二面 As T204_sytkj2, t207管理用 As T207_snkknr) As Common.MyNumber.MyNumberItems

      ' The previously stored instance is the only source of existing numbers; if it is Nothing,
      ' every row starts without a number.
      Dim myNumberItemsOld As MyNumberItems = UserInfo.PrintMyNumberItems
      Dim items As New List(Of ItemImpl)


      Dim 本人氏名 = String.Empty
      Dim 本人生年元号 As Byte? = Nothing
      Dim 本人生年月日 As Date? = Nothing

      If t200第一表 IsNot Nothing Then
        本人氏名 = t200第一表.Shme_mei
        本人生年元号 = t200第一表.Birth_gngo_kbn
        本人生年月日 = t200第一表.Birth_date
      End If

      ' The taxpayer row is always added first, even when there is no first-sheet record, so
      ' _Items(0) is this row in instances built here, and GetInstanceFor消費申告印刷 relies on that.
      Dim item1 As New ItemImpl(Kisairan.納税者本人, 0, 本人氏名, 本人生年元号, 本人生年月日, "本人")
      If myNumberItemsOld IsNot Nothing Then
        item1.マイナンバー = myNumberItemsOld.Get本人マイナンバー()
      End If
      items.Add(item1)


      '配偶者
      If (t201第二表 IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(t201第二表.Higush_shme_mei)) Then

        Dim item配偶者 As New ItemImpl(Kisairan.配偶者控除, 0, t201第二表.Higush_shme_mei, t201第二表.Higush_birth_gngo_kbn, t201第二表.Higush_birth_date, "配偶者", myNumberItemsOld)
        ' Is同一氏名 also returns true when the old spouse row is missing or has no name; in the
        ' missing case Get配偶者マイナンバー gives String.Empty, so the number becomes empty rather than
        ' Nothing.
        If myNumberItemsOld IsNot Nothing AndAlso Is同一氏名(myNumberItemsOld, Kisairan.配偶者控除, t201第二表.Higush_shme_mei) Then
          ' This copy runs after the constructor's name-matched copy, and only when the old item
          ' has the same name or no name.
          item配偶者.マイナンバー = myNumberItemsOld.Get配偶者マイナンバー()
        End If

        Dim 所得分離 As Boolean? = t201第二表.Higush_jumnze_other_chosei_flg
        ' 所得分離 is nullable: a False flag always adds the spouse, but when the flag is Nothing, Not
        ' yields Nothing and the spouse is added only if Higush_jutk_flg is true.
        If Not 所得分離 OrElse t201第二表.Higush_jutk_flg Then
          items.Add(item配偶者)
        End If

      End If

      '扶養親族
      If (t204所得控除二面 IsNot Nothing) AndAlso (t213扶養者List IsNot Nothing) Then

        ' With no fiscal year given, the previous package year is used, for example 2024 when the
        ' package year is 2025.
        Dim nendo As Integer = If(arg会計年度 IsNot Nothing, arg会計年度.Value, PackageEnv.PreviousPackageYearNumber)

        ' The row index is i, the position in the source list, so skipped dependents leave gaps
        ' and indexes still line up with old rows built from the same list.
        For i As Integer = 0 To t213扶養者List.Count - 1
          Dim bef扶養者 As T213_sytkj2fysms = t213扶養者List(i)

          If bef扶養者.Birth_date IsNot Nothing Then
            Dim hugoAge As New Age(bef扶養者.Birth_date.Value)

            ' A dependent with Chsi_kjo_flg set is listed only when Jutk_flg is also set;
            ' dependents with no birth date are never listed.
            If bef扶養者.Chsi_kjo_flg AndAlso Not bef扶養者.Jutk_flg Then
              Continue For
            End If

            If Not IsNothing(t204所得控除二面.Nencho_tekiyou_bunrui_kojo_gokei) Then
              ' When the deduction total is present, a dependent who is not under 16 for nendo and
              ' has Tigk_gnzi_hgito_flg set is skipped, unless both Chsi_kjo_flg and Jutk_flg are
              ' set.
              If (Not hugoAge.IsUnder16(nendo) AndAlso bef扶養者.Tigk_gnzi_hgito_flg) AndAlso Not (bef扶養者.Chsi_kjo_flg AndAlso bef扶養者.Jutk_flg) Then
                Continue For
              End If
            End If

            items.Add(New ItemImpl(Kisairan.扶養控除, i, bef扶養者.Shme_mei, bef扶養者.Birth_gngo_kbn, bef扶養者.Birth_date, bef扶養者.Stinsh_zkgr_kbn, myNumberItemsOld))
          End If
        Next
      End If

      '事業専従者
      If t212専従者List IsNot Nothing Then

        For i As Integer = 0 To t212専従者List.Count - 1

          Dim itemSemjsh As T212_snkb2jgsms = t212専従者List(i)
          items.Add(New ItemImpl(Kisairan.事業専従者, i, itemSemjsh.Shme_mei, itemSemjsh.Birth_gngo_kbn, itemSemjsh.Birth_date, itemSemjsh.Stinsh_zkgr_kbn, myNumberItemsOld))

        Next

      End If

      '退職所得のある親族の人
      If (t201第二表 IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(t201第二表.Tishkshtk_ar_shnzk_shmi)) Then

        Dim item退職所得のある親族 As New ItemImpl(Kisairan.退職所得のある親族, 0, t201第二表.Tishkshtk_ar_shnzk_shmi, t201第二表.Tishkshtk_ar_shnzk_birth_gngo_kbn, t201第二表.Tishkshtk_ar_shnzk_birth_date, t201第二表.Tishkshtk_ar_shnzk_tsdkgr, myNumberItemsOld)
        ' The same carry-over rule as for the spouse row applies, keyed on the retirement
        ' relative's name.
        If myNumberItemsOld IsNot Nothing AndAlso Is同一氏名(myNumberItemsOld, Kisairan.退職所得のある親族, t201第二表.Tishkshtk_ar_shnzk_shmi) Then
          item退職所得のある親族.マイナンバー = myNumberItemsOld.Get退職所得親族マイナンバー()
        End If

        Dim 所得分離 As Boolean? = t201第二表.Tishkshtk_ar_shnzk_snt_chsi_flg
        ' GetValueOrDefault treats an unset flag as False, so the relative is left out only when
        ' the flag is explicitly True.
        If Not 所得分離.GetValueOrDefault() Then
          items.Add(item退職所得のある親族)
        End If

      End If

      ' Rows come out in a fixed order: taxpayer, spouse, dependents, workers, retirement
      ' relative.
      Return New MyNumberItems(items.ToArray())

    End Function

    ''' <summary>
    ''' V08.00 項目定義書 1.マイナンバーなどの取り扱い（別紙） 消費の選択時
    ''' </summary>
    ''' <remarks>
    ''' 0.Aマイナンバー保持種別  = 2.マイナンバーなど取り扱い（別紙） 消費の選択時
    ''' </remarks>
    Public Shared Function GetInstanceFor消費申告印刷(arg本人氏名 As String) As Common.MyNumber.MyNumberItems

      Dim myNumberItemsOld As MyNumberItems = UserInfo.PrintMyNumberItems
      If myNumberItemsOld Is Nothing Then
        ' With no stored instance, calling GetInstance with all arguments Nothing yields a single
        ' taxpayer row with an empty name and no number.
        myNumberItemsOld = GetInstance(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
      End If

      ' Only the name of row 0 changes, and whatever object PrintMyNumberItems returned is changed
      ' and handed back; no new object is built.
      myNumberItemsOld._Items(0).Overwrite氏名(arg本人氏名)
      Return myNumberItemsOld

    End Function

    Private Shared Function Is同一氏名(argOldItems As MyNumberItems, arg記載欄 As Kisairan, arg氏名 As String) As Boolean
      Dim oldItem As IItem = argOldItems.GetItem(arg記載欄, 0)
      ' The old row counts as the same person when it is absent, has no name, or has a name equal
      ' to arg氏名.
      Return (oldItem Is Nothing) OrElse String.IsNullOrEmpty(oldItem.氏名) OrElse (oldItem.氏名 = arg氏名)
    End Function

    Private ReadOnly _Items As ItemImpl()

    Private Sub New(argItems As ItemImpl())
      _Items = argItems
    End Sub


    ''' <summary>
    ''' The collection wraps _Items directly, so callers can set マイナンバー through IItem but cannot add
    ''' or remove rows.
    ''' </summary>
    Public Function GetItemsFor全件一覧表示() As ReadOnlyCollection(Of IItem)
      Return New ReadOnlyCollection(Of IItem)(_Items)
    End Function

    Public Function Get本人マイナンバー() As String
      Return Getマイナンバー(Kisairan.納税者本人, 0)
    End Function

    Public Function Get配偶者マイナンバー() As String
      Return Getマイナンバー(Kisairan.配偶者控除, 0)
    End Function


    Public Function Get退職所得親族マイナンバー() As String
      Return Getマイナンバー(Kisairan.退職所得のある親族, 0)
    End Function


    ''' <summary>
    ''' A missing row and a row whose number is Nothing both give String.Empty, so callers cannot
    ''' tell them apart.
    ''' </summary>
    Public Function Getマイナンバー(arg記載欄 As Kisairan, index As Integer) As String
      Dim item As IItem = GetItem(arg記載欄, index)
      If (item Is Nothing) OrElse (item.マイナンバー Is Nothing) Then
        Return String.Empty
      Else
        Return item.マイナンバー
      End If
    End Function

    Private Function GetItem(arg記載欄 As Kisairan, index As Integer) As IItem

      For Each item As IItem In _Items

        If (item.記載欄 = arg記載欄) AndAlso (item.Index = index) Then
          Return item
        End If

      Next

      Return Nothing

    End Function

    Public Function ContainsEmptyMyNumber(ParamArray categories As Kisairan()) As Boolean

      Dim lcategories As Kisairan() = categories
      ' With no arguments every category is checked: ContainsEmptyMyNumber() is true if any row
      ' has a Nothing, empty or whitespace number, while ContainsEmptyMyNumber(Kisairan.納税者本人)
      ' looks only at the taxpayer row.
      If Not lcategories.Any() Then
        lcategories = DirectCast(System.Enum.GetValues(GetType(Kisairan)), Kisairan())
      End If

      Return (From item In _Items
              Where lcategories.Any(Function(litem) litem = item.記載欄) AndAlso
                    String.IsNullOrWhiteSpace(item.マイナンバー)
              Select item).Any()

    End Function


    ''' <summary>
    ''' コマンドラインパラメータ用文字列を生成します。
    ''' </summary>
    Public Function ToCommandlineParamText() As String

      Dim text As String = String.Empty

      For Each item As IItem In _Items
        If Not String.IsNullOrEmpty(text) Then
          text = text & ","
        End If
        ' Each row becomes its category number, index and number joined by hyphens, with commas
        ' between rows; a taxpayer plus a spouse without a number gives "0-0-N,1-0-", where N is
        ' the taxpayer's number.
        text = text & CType(item.記載欄, Integer).ToString() & "-" &
               item.Index.ToString() & "-" &
               item.マイナンバー
      Next

      Return text

    End Function


    ''' <summary>
    ''' コマンドラインパラメータ用文字列から、マイナンバーのみを復元した MyNumberItemsオブジェクトを生成します。
    ''' </summary>
    Public Shared Function FromCommandlineParamText(text As String, startIndex As Integer) As MyNumberItems

      Dim items As New List(Of ItemImpl)()

      Dim subTexts As String() = text.Split(","c)
      ' startIndex counts comma-separated parts, so the caller can skip leading parts of the same
      ' string.
      For i As Integer = startIndex To subTexts.Length - 1
        Dim fields As String() = subTexts(i).Split("-"c)

        Dim 記載欄 As Integer
        Dim index As Integer
        ' A part is dropped if it lacks exactly three fields, has a non-numeric category or index,
        ' or has a number that fails IsValid, so rows written with an empty number do not come
        ' back.
        If (fields.Length = 3) AndAlso
            Integer.TryParse(fields(0), 記載欄) AndAlso
            Integer.TryParse(fields(1), index) AndAlso
            MyNumberUtil.IsValid(fields(2)) Then

          ' Restored rows carry only category, index and number; name, birth data and relationship
          ' are Nothing, and the category integer is cast as it is.
          Dim item = New ItemImpl(CType(記載欄, Kisairan), index, Nothing, Nothing, Nothing, Nothing)
          item.マイナンバー = fields(2)
          items.Add(item)
        End If
      Next

      Return New MyNumberItems(items.ToArray())

    End Function

    ''' <summary>
    ''' マイナンバー記載欄の項目を表します。
    ''' </summary>
    Private Class ItemImpl
      Implements IItem

      Private _記載欄 As Kisairan
      Private _Index As Integer
      Private _氏名 As String
      Private _生年元号 As Byte?
      Private _生年月日 As Date?
      Private _続柄 As String
      Private _マイナンバー As String

      Public ReadOnly Property 記載欄 As Kisairan Implements IItem.記載欄
        Get
          Return _記載欄
        End Get
      End Property

      Public ReadOnly Property 記載欄DisplayText As String Implements IItem.記載欄DisplayText
        Get
          ' Only the spouse and dependent categories have their own labels; every other category
          ' shows its enum member name.
          If _記載欄 = Kisairan.配偶者控除 Then
            Return "配偶者に関する事項"
          ElseIf _記載欄 = Kisairan.扶養控除 Then
            Return "親族に関する事項"
          Else
            Return _記載欄.ToString()
          End If
        End Get
      End Property

      Public ReadOnly Property [Index] As Integer Implements IItem.Index
        Get
          Return _Index
        End Get
      End Property

      Public ReadOnly Property 氏名 As String Implements IItem.氏名
        Get
          Return _氏名
        End Get
      End Property

      Public ReadOnly Property 生年元号 As Byte? Implements IItem.生年元号
        Get
          Return _生年元号
        End Get
      End Property

      Public ReadOnly Property 生年月日 As Date? Implements IItem.生年月日
        Get
          Return _生年月日
        End Get
      End Property

      Public ReadOnly Property 続柄 As String Implements IItem.続柄
        Get
          Return _続柄
        End Get
      End Property

      Public Property マイナンバー As String Implements IItem.マイナンバー
        Get
          Return _マイナンバー
        End Get
        Set(value As String)
          _マイナンバー = value
        End Set
      End Property

      Public Sub New(arg記載欄 As Kisairan, argIndex As Integer, arg氏名 As String, arg生年元号 As Byte?, arg生年月日 As Date?, arg続柄 As String)
        Me._記載欄 = arg記載欄
        Me._Index = argIndex
        Me._氏名 = arg氏名
        Me._生年元号 = arg生年元号
        Me._生年月日 = arg生年月日
        Me._続柄 = arg続柄
      End Sub

      Public Sub New(arg記載欄 As Kisairan, argIndex As Integer, arg氏名 As String, arg生年元号 As Byte?, arg生年月日 As Date?, arg続柄 As String, argOldItems As MyNumberItems)

        Me.New(arg記載欄, argIndex, arg氏名, arg生年元号, arg生年月日, arg続柄)

        If argOldItems Is Nothing Then
          Return
        End If

        ' A number is copied only from an old row that matches name, category and index all
        ' together, and the first such row wins; a renamed or re-indexed person starts with no
        ' number.
        For Each item As IItem In argOldItems._Items

          If (item.氏名 = arg氏名) AndAlso
             (item.記載欄 = arg記載欄) AndAlso
             (item.Index = argIndex) Then
            'ひとたび異動を登録するとデフォルトの番号が表示され
            '異動していないのに異動した印字となるバグに対する修正
            Me.マイナンバー = item.マイナンバー

            Return
          End If

        Next

      End Sub

      ''' <summary>
      ''' Friend, so only code in this assembly, such as GetInstanceFor消費申告印刷, can rename a row
      ''' after it is built.
      ''' </summary>
      Friend Sub Overwrite氏名(value As String)
        Me._氏名 = value
      End Sub

    End Class ' ItemImpl

  End Class

#If Not IsQAOne Then
  Public Class MyNumberLogUtil
    Private Sub New()
    End Sub

    Private Shared ReadOnly Property LogDir As String
      Get
        ' GetFullPath collapses the ".." segment, giving a BlueReturnA\LOG folder beside the
        ' common Documents folder.
        Return System.IO.Path.GetFullPath(
                   System.IO.Path.Combine(
                       System.IO.Path.Combine(System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonDocuments), ".."), "BlueReturnA"),
                       "LOG"))
      End Get
    End Property

    Private Shared ReadOnly Property LogFileName As String
      Get
        Return "MyNumberOutoutLog.csv"
      End Get
    End Property

    Public Shared Sub Outputマイナンバー出力Log(argLogType As LogType, t000基本情報 As T000_khnjh)
      If Not System.IO.Directory.Exists(LogDir) Then
        System.IO.Directory.CreateDirectory(LogDir)
      End If

      Dim logPath = System.IO.Path.Combine(LogDir, LogFileName)
      ' The file is opened for appending in UTF-8, so each call adds one line: date and time (the
      ' format string puts a comma between them), machine name, user name, log type, Kain_no,
      ' Jgynusi_mei.
      Using wr = New System.IO.StreamWriter(logPath, True, System.Text.Encoding.UTF8)
        wr.Write(DateTime.Now.ToString("yyyy/MM/dd,HH:mm:ss.fff"))
        wr.Write(",")
        wr.Write(System.Environment.MachineName)
        wr.Write(",")
        wr.Write(System.Environment.UserName)
        wr.Write(",")
        wr.Write(argLogType.ToString())
        wr.Write(",")
        wr.Write(t000基本情報.Kain_no)
        wr.Write(",")
        wr.Write(t000基本情報.Jgynusi_mei)
        wr.WriteLine()
      End Using
    End Sub

    Public Enum LogType
      所得申告書印刷
      消費申告書印刷
      電子申告データファイル出力
    End Enum
  End Class
#End If

  Public Class MyNumberUtil
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 「12桁の数字」且つ「チェックデジット使用の検証」
    ''' </summary>
    ''' <param name="argマイナンバー"></param>
    ''' <returns></returns>
    Public Shared Function IsValid(argマイナンバー As String) As Boolean

      If String.IsNullOrEmpty(argマイナンバー) Then
        Return False
      End If

      If argマイナンバー.Length <> MyNumber.NumberOfDigits Then
        Return False
      End If

      ' The pattern has no anchors, so it needs only twelve consecutive digits somewhere in the
      ' string.
      If Not Regex.IsMatch(argマイナンバー, "[0-9]{12}") Then
        Return False
      End If

      ' These are the weights for the first eleven digits, applied from left to right.
      Dim s(10) As Integer

      s(0) = 6
      s(1) = 5
      s(2) = 4
      s(3) = 3
      s(4) = 2

      s(5) = 7
      s(6) = 6
      s(7) = 5
      s(8) = 4
      s(9) = 3
      s(10) = 2

      Dim sum As Integer = 0
      Dim i As Integer

      For i = 0 To 10
        Dim num = System.Convert.ToInt32(argマイナンバー.Substring(i, 1))
        sum += num * s(i)
      Next

      ' Example: the first eleven digits 12345678901 give a weighted sum of 212, and 212 Mod 11 is
      ' 3, so the check digit must be 11 - 3 = 8; a remainder of 0 or 1 gives check digit 0.
      Dim remainder As Integer = sum Mod 11
      Dim chd As Integer = 11 - remainder
      If remainder <= 1 Then
        chd = 0
      End If

      Dim last = System.Convert.ToInt32(argマイナンバー.Substring(11, 1))
      Return chd = last

    End Function

  End Class ' MyNumberUtil


End Namespace ' Cylelix.BRA.Common.Common.MyNumber
