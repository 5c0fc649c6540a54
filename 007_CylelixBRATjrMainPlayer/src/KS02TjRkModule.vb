' Runs one export pass as a single-instance, network-deployed program. ParseArgsText splits the
' activation argument into module fields that Main reads later: ids, version, database path,
' password and MyNumberItems. Main shows a status window on its own STA thread and waits until it
' is shown. It then checks for and applies an update, loads data through GetKsSkData and may
' validate an XML file the user picks. Last, it writes EditRenkeiFile's bytes, encrypted, to a
' .tjd file the user chooses. RefreshKS05Status is called with stages 1, 2 and 3, and Main's
' Finally always closes the window, logs the end and closes the database.
Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.MyNumber
Imports Cylelix.BRA.Common.Common.MyNumber.MyNumberLogUtil
Imports Cylelix.BRA.Common.Player
Imports Cylelix.BRA.Common.Player.Accessor
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Player.Accessor
Imports Cylelix.BRA.TjrMain.TjrExtension

Partial Public Module KS02TjRkModule
    ''' <summary>
    ''' Owner of the dialogs Main shows and the window Main's Finally closes; Main checks it for
    ''' Nothing first, because the run can end before the status thread starts.
    ''' </summary>
    Private _ks05Form As KS05Form
    ' Set by the status window thread once KS05Form is on screen; Main reaches the form only after that.
    Private ReadOnly _ks05Shown As New ManualResetEvent(False)
    ''' <summary>
    ''' Set in Main from the running deployment's CurrentVersion.
    ''' </summary>
    Private _currentVer As String
    Private _logger As BRALogger
    Private illList As List(Of String) = New List(Of String) From {"0x007F"}
    ''' <summary>
    ''' Main reads this after GetKsSkData; if it is True, Main shows KSM032E and stops before any
    ''' import or export.
    ''' </summary>
    Private _flgFileNameError As Boolean = False
    ''' <summary>
    ''' Main reads Gysh_kbn, Kain_no, Jgynusi_mei and Kaik_nend from this to build the output code
    ''' and file name, with no Nothing check, once GetKsSkData has run.
    ''' </summary>
    Private _t000khnjh As T000_khnjh
    ''' <summary>
    ''' Passed whole to GetOutCode together with the "001" code and Gysh_kbn.
    ''' </summary>
    Private _t006cd As List(Of T006_cd)
    Private _t100asnkst As T100_asnkst
    Private _t101ksn1ipn As T101_ksn1ipn
    Private _t102ksn2ipn As T102_ksn2ipn
    Private _t103ksn3ipn As T103_ksn3ipn
    Private _t104ksn4ipn As T104_ksn4ipn
    Private _t109ksn1fdsn As T109_ksn1fdsn
    Private _t110ksn2fdsn As T110_ksn2fdsn
    Private _t111ksn3fdsn As T111_ksn3fdsn
    Private _t112ksn4fdsn As T112_ksn4fdsn
    Private _t105ksn1ngy As T105_ksn1ngy
    Private _t106ksn2ngy As T106_ksn2ngy
    Private _t107ksn3ngy As T107_ksn3ngy
    Private _t108ksn4ngy As T108_ksn4ngy
    Private _t113fdsnuwk As List(Of T113_fdsnuwk)
    Private _t114gnkssn As List(Of T114_gnkssn)
    Private _t118jdychuwk As T118_jdychuwk
    Private _t119uragkngk As T119_uragkngk
    Private _t120sirkngk As T120_sirkngk
    Private _t207snkknr As T207_snkknr
    ''' <summary>
    ''' Its Iryh_koj_kngk and Sgjot amount fields decide whether Main offers the XML import.
    ''' </summary>
    Private _t200snkb1 As T200_snkb1
    Private _t201snkb2 As T201_snkb2
    ''' <summary>
    ''' Its Tnk_shtk_kdn_kngk and Chk_shtk_kdn_kngk fields also turn on the import prompt.
    ''' </summary>
    Private _t202synkngksytkngk As T202_synkngksytkngk
    Private _t203sytkj1 As T203_sytkj1
    Private _t204sytkj2 As T204_sytkj2
    Private _t211snkb2sytms As List(Of T211_snkb2sytms)
    Private _t212snkb2jgsms As List(Of T212_snkb2jgsms)
    Private _t213sytkj2fysms As List(Of T213_sytkj2fysms)
    Private _t205snkb41 As T205_snkb41
    Private _t206snkb42 As T206_snkb42
    Private _t208snkb3 As T208_snkb3
    Private _t209snkb3kbksms1 As T209_snkb3kbksms1
    Private _t210snkb3fhy As T210_snkb3fhy
    Private _t214snkb3kbksms21 As List(Of T214_snkb3kbksms21)
    Private _t215snkb3kbksms22 As List(Of T215_snkb3kbksms22)
    Private _t217snkb2fyszkms As List(Of T217_snkb2fyszkms)
    Private _t203sytkj1list As List(Of T203_sytkj1)
    Private _t216sytkj1jsnhknms As List(Of T216_sytkj1jsnhknms)
    Private _t222sytkj1seimeihokenmeisai As List(Of T222_sytkj1seimeihokenmeisai)
    Private _t223_sytkj1kifukinkojomeisai As List(Of T223_sytkj1kifukinkojomeisai)
    Private _t305ipnsnk As T305_ipnsnk
    Private _t352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo
    Private _t353_shohizei_ippan_fuhyo1_1 As T353_shohizei_ippan_fuhyo1_1
    Private _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)
    Private _t336_shohizei_ippan_fuhyo1 As T336_shohizei_ippan_fuhyo1
    Private _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu)
    Private _t374_shohizei_ippan_fuhyo1_3 As T374_shohizei_ippan_fuhyo1_3
    Private _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)
    Private _t355_shohizei_ippan_fuhyo2_1 As T355_shohizei_ippan_fuhyo2_1
    Private _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)
    Private _t338_shohizei_ippan_fuhyo2_2 As T338_shohizei_ippan_fuhyo2_2
    Private _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)
    Private _t376_shohizei_ippan_fuhyo2_3 As T376_shohizei_ippan_fuhyo2_3
    Private _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)
    Private _t307ipnsrms As T307_ipnsrms
    Private _t302knisnk As T302_knisnk
    Private _t347_shohizei_kani_shinkokusho_dai2hyo As T347_shohizei_kani_shinkokusho_dai2hyo
    Private _t348_shohizei_kani_fuhyo4_1 As T348_shohizei_kani_fuhyo4_1
    Private _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)
    Private _t332_shohizei_kani_fuhyo4 As T332_shohizei_kani_fuhyo4
    Private _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu)
    Private _t370_shohizei_kani_fuhyo4_3 As T370_shohizei_kani_fuhyo4_3
    Private _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)
    Private _t350_shohizei_kani_fuhyo5_1 As T350_shohizei_kani_fuhyo5_1
    Private _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)
    Private _t334_shohizei_kani_fuhyo5_2 As T334_shohizei_kani_fuhyo5_2
    Private _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)
    Private _t372_shohizei_kani_fuhyo5_3 As T372_shohizei_kani_fuhyo5_3
    Private _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)
    Private _t380_shohizei_fuhyo6 As T380_shohizei_fuhyo6
    Private _t381_shohizei_fuhyo6_zeiritsubetsuDic As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu)
    Private _t379_shzsnkst As T379_shzsnkst
    Private _jgynusiMei As String
    Private _jushKbn As String
    Private _iryouhimeisai_kob560model As IryouhiMeisai_KOB560Model
    Private _iryouhimeisai_kob565model As IryouhiMeisai_KOB565Model
    Private _iryouhimeisai_kob570model As IryouhiMeisai_KOB570Model
    Private _iryouhimeisai_kob575model As IryouhiMeisai_KOB575Model
    Private _iryouhimeisai_koc020_1model As IryouhiMeisai_KOC020_1Model
    Private _iryouhimeisai_koc020_2model As IryouhiMeisai_KOC020_2Model
    ''' <summary>
    ''' Fields 0 to 3 of the activation argument. In Main, the update-failure prompt is skipped only
    ''' when the first three all equal fixed strings.
    ''' </summary>
    Private _userIdentify As String
    Private _braUserno As String
    Private _sinkokuNo As String
    Private _shohzKbn As String
    ''' <summary>
    ''' Field 4; Main requires it to equal ETAXConst.ETAX_NENDO, or the run stops with KSM011E.
    ''' </summary>
    Private braVersion As String
    ''' <summary>
    ''' Field 5; if it is empty, no database connection is opened, but data loading still goes
    ''' ahead.
    ''' </summary>
    Private sdfFilePath As String
    ''' <summary>
    ''' Field 6; an empty value selects the DEFAULT encryption type, and any other value selects
    ''' PASSWORD with this text as the key.
    ''' </summary>
    Private _Password As String
    ''' <summary>
    ''' Built from the argument text from field 7 on; the MyNumber output log is written only when
    ''' its command-line text is non-empty.
    ''' </summary>
    Private _MyNumberItems As MyNumberItems

    ''' <summary>
    ''' Main's own thread shows OpenFileDialog and SaveFileDialog, and these need a single-threaded
    ''' apartment.
    ''' </summary>
    <STAThread>
    Public Sub Main()

        ' Used as the method name in every log entry Main writes.
        Dim BRAMethodBaseName = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' DefaultDesktopOnly shows message boxes on the active desktop even when no owner window
        ' exists, as with the many Show(Nothing, ...) calls here.
        BRAMsgBox.DefaultMessageBoxOptions = MessageBoxOptions.DefaultDesktopOnly

        Try
            '2重起動のチェック
            If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                ' Counting processes with this process's name: two or more means another copy is
                ' running, so this one shows KSM009E and returns before the logger exists.
                BRAMsgBox.Show(Nothing, "KSM009E")
                Return
            End If

            ' The log configuration must be registered and made the default before the logger is
            ' constructed, or the logger has no target files.
            BRALogger.AddLogConfig("BRATjr", "\TjrDebugInfoLog.csv", "\TjrWarnErrorFatalLog.csv")
            BRALogger.InitializeDefaultConfigName("BRATjr")
            _logger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)

            _logger.WriteInfoLog(BRAMethodBaseName, "METHOD_START", Nothing, Nothing)


            ' A fresh DateTimeFormatInfo is culture-independent, so only the two patterns set
            ' below differ from invariant formatting. This applies to Main's thread only, because
            ' the status thread is created afterward and does not take this setting.
            Dim culture As CultureInfo = New CultureInfo("ja-JP", True)
            Dim dateFormat As DateTimeFormatInfo = New DateTimeFormatInfo()

            dateFormat.ShortDatePattern = "yyyy/MM/dd"
            dateFormat.LongDatePattern = "yyyy'年'MM'月'dd'日'"
            culture.DateTimeFormat = dateFormat
            Threading.Thread.CurrentThread.CurrentCulture = culture

            'KS05FormのUI表示用のスレッドを起動
            Dim uiThread As Thread = New Thread(AddressOf StartKS05)
            ' The status thread hosts a WinForms window, so it must be STA before it starts.
            uiThread.SetApartmentState(ApartmentState.STA)
            ' The run ends with Main, whatever state the status window is left in.
            uiThread.IsBackground = True

            ' All of the work below needs a network deployment; otherwise Main goes straight to
            ' Finally and does nothing.
            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                ' ActivationData can be Nothing or empty, and ParseArgsText rejects both.
                Dim args As String() = AppDomain.CurrentDomain.SetupInformation.ActivationArguments.ActivationData
                ' A bad argument ends the run before the status thread starts.
                If ParseArgsText(args, 0) = False Then
                    Return
                End If

                Dim ad As System.Deployment.Application.ApplicationDeployment = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
                '引数の設定
                Dim param As String
                Dim commandLine As String

                _currentVer = ad.CurrentVersion.ToString
                'KS05Formのスレッドを開始
                uiThread.Start()
                ' Blocks until the status thread signals, so the status updates and dialogs that
                ' follow find the window already on screen.
                _ks05Shown.WaitOne()

                'アップデートをチェックし、必要であればアップデートを実行します。
                ad = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
                ' Any failure in checking for or applying an update lands in the Catch, which can
                ' let the run go on with the current version.
                Try
                    If ad.CheckForDetailedUpdate.UpdateAvailable Then
                        ' アップデートが適応されていた場合、KS05Formウィンドウの
                        ' 更新処理を行う
                        RefreshKS05Status(1)
                        ' After a successful update, a new instance is launched with the same
                        ' first argument and this one returns without exporting.
                        ad.Update()
                        '引数の設定
                        param = args(0)
                        ' An application-reference shortcut in the current user's Start-menu
                        ' Programs folder; launching it starts the updated program.
                        commandLine = Environment.GetFolderPath(Environment.SpecialFolder.Programs) _
                                            & "\株式会社サンプルソフト\連携プログラム2025.appref-ms"
                        Process.Start(commandLine, param)
                        Return
                    End If
                Catch ex As Exception
                    ' The three OrElse tests mean the prompt is skipped only when all three values
                    ' match. For example, if the first matches but the second differs, the prompt
                    ' is still shown.
                    If Not "9999999999999999".Equals(_userIdentify) OrElse
                        Not "999999".Equals(_braUserno) OrElse
                        Not "9999999999".Equals(_sinkokuNo) Then

                        Dim MsgID As String = "KSM010I"

                        Dim osv As OperatingSystem = Environment.OSVersion
                        ' When the OS reports version 6.2, the KSM020I text is used instead of
                        ' KSM010I.
                        If osv.Version.Major = 6 And osv.Version.Minor = 2 Then
                            MsgID = "KSM020I"
                        End If

                        ' Answering No ends the run; any other answer continues on the current
                        ' version.
                        If BRAMsgBox.Show(Nothing, MsgID, ad.CurrentVersion.ToString) = DialogResult.No Then
                            Return
                        End If
                    End If
                End Try

                ' The shared String.Equals treats a Nothing braVersion as unequal, so a missing
                ' field stops the run here too.
                If Not String.Equals(braVersion, ETAXConst.ETAX_NENDO) Then
                    BRAMsgBox.Show(Nothing, "KSM011E")
                    Return
                End If

                'アップデートのチェックが終わった後、共通スレッドに戻り、
                'KS05Formの更新処理を行う
                RefreshKS05Status(2)

                'ログインユーザのSDFファイルをオープン
                If Not String.IsNullOrEmpty(sdfFilePath) Then
                    ' Each '?' in the path becomes a space before the path is stored in UserInfo
                    ' and used to connect.
                    sdfFilePath = sdfFilePath.Replace("?", " ")
                    UserInfo.SdfFilePath = sdfFilePath
                    'DBに接続
                    DBConnection.GetConnection()
                End If

                'データ取得
                GetKsSkData()

                If _flgFileNameError = True Then
                    BRAMsgBox.Show(Nothing, "KSM032E")
                    Return
                End If

                ' Shown after data loads without a file-name error, before any import prompt.
                BRAMsgBox.Show(Nothing, "KSM031I")


                ' The medical flag needs a set amount above zero. The transfer flag needs only a
                ' non-Nothing amount, so a stored zero in any of its four fields still sets it.
                Dim blnIryouhiMeisaiTool As Boolean = False
                Dim blnsign_chk_shny_kngk As Boolean = False

                If _t200snkb1 IsNot Nothing Then
                    If _t200snkb1.Iryh_koj_kngk IsNot Nothing Then
                        If _t200snkb1.Iryh_koj_kngk > 0 Then
                            blnIryouhiMeisaiTool = True
                        End If
                    End If
                    If _t200snkb1.Sgjot_tnk_shny_kngk IsNot Nothing Then
                        blnsign_chk_shny_kngk = True
                    Else
                        If _t200snkb1.Sgjot_chk_shny_kngk IsNot Nothing Then
                            blnsign_chk_shny_kngk = True
                        End If
                    End If
                End If

                If _t202synkngksytkngk IsNot Nothing Then
                    If _t202synkngksytkngk.Tnk_shtk_kdn_kngk IsNot Nothing Then
                        blnsign_chk_shny_kngk = True
                    Else
                        If _t202synkngksytkngk.Chk_shtk_kdn_kngk IsNot Nothing Then
                            blnsign_chk_shny_kngk = True
                        End If
                    End If
                End If
                ' At least one flag is true here, so exactly one of the three message branches
                ' below applies.
                If blnIryouhiMeisaiTool = True OrElse blnsign_chk_shny_kngk = True Then
                    Dim msg As String = Nothing

                    If blnIryouhiMeisaiTool = True AndAlso blnsign_chk_shny_kngk = False Then
                        msg = "医療費控除が適用されているため、" + Environment.NewLine + "ＢＲＡ医療費等明細ツールで作成した明細書データを取り込みますか？"
                    ElseIf blnsign_chk_shny_kngk = True AndAlso blnIryouhiMeisaiTool = False Then
                        msg = "総合譲渡の収入があるため、" + Environment.NewLine + "ＢＲＡ医療費等明細ツールで作成した明細書データを取り込みますか？"
                    ElseIf blnIryouhiMeisaiTool = True AndAlso blnsign_chk_shny_kngk = True Then
                        msg = "医療費控除の適用、また総合譲渡の収入があるため、" + Environment.NewLine + "ＢＲＡ医療費等明細ツールで作成した明細書データを取り込みますか？"
                    End If

                    ' Unlike the other prompts, this uses MessageBox directly with the status
                    ' window as owner and literal text, not a BRAMsgBox message id.
                    Dim result As DialogResult = MessageBox.Show(_ks05Form, msg, "連携プログラム", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If result = DialogResult.Yes Then
                        Dim ofd_iryouhi As OpenFileDialog
                        Dim myStream As Stream = Nothing
                        ofd_iryouhi = New OpenFileDialog
                        ' Folder candidates are tried in order: the profile path, then the
                        ' Documents path, then the Desktop.
                        Dim path1 As New StringBuilder()
                        path1.Append(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
                        path1.Append(System.IO.Path.DirectorySeparatorChar)
                        path1.Append("BlueReturnA\IryouhiMeisai\DATA")

                        Dim path2 As New StringBuilder()
                        path2.Append(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile))
                        path2.Append(System.IO.Path.DirectorySeparatorChar)
                        path2.Append("BlueReturnA\IryouhiMeisai\DATA")

                        If System.IO.Directory.Exists(path2.ToString) Then
                            ofd_iryouhi.InitialDirectory = path2.ToString
                        ElseIf System.IO.Directory.Exists(path1.ToString) Then
                            ofd_iryouhi.InitialDirectory = path1.ToString
                        Else
                            ofd_iryouhi.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                        End If

                        ofd_iryouhi.Filter = "医療費等明細書データ(*.xml)|*.xml"
                        ofd_iryouhi.RestoreDirectory = True
                        ofd_iryouhi.CheckPathExists = True
                        ofd_iryouhi.FilterIndex = 1
                        ofd_iryouhi.AddExtension = True

                        ' Cancelling the picker skips the import and the export goes ahead.
                        If ofd_iryouhi.ShowDialog(_ks05Form) = DialogResult.OK Then
                            Try
                                myStream = ofd_iryouhi.OpenFile()
                                ' "00", and any code not listed, continues. Codes "01" to "06"
                                ' each show their own message and end the run. "07" warns with
                                ' KSM030W only when the transfer flag is set, then continues.
                                Select Case checkIryouhiXml(myStream, blnIryouhiMeisaiTool, blnsign_chk_shny_kngk)
                                    Case "00"

                                    Case "01"
                                        BRAMsgBox.Show(Nothing, "KSM022E")
                                        Return
                                    Case "02"
                                        BRAMsgBox.Show(Nothing, "KSM023E")
                                        Return
                                    Case "03"
                                        BRAMsgBox.Show(Nothing, "KSM024E")
                                        Return
                                    Case "04"
                                        BRAMsgBox.Show(Nothing, "KSM025E")
                                        Return
                                    Case "05"
                                        BRAMsgBox.Show(Nothing, "KSM026E")
                                        Return
                                    Case "06"
                                        BRAMsgBox.Show(Nothing, "KSM027E")
                                        Return
                                    Case "07"
                                        If blnsign_chk_shny_kngk = True Then
                                            BRAMsgBox.Show(Nothing, "KSM030W")
                                        End If


                                End Select
                            Catch ex1 As FormatException
                                BRAMsgBox.Show(Nothing, "KSM029E")
                                Return
                            Catch ex2 As OverflowException
                                BRAMsgBox.Show(Nothing, "KSM029E")
                                Return
                            Catch ex3 As Exception
                                BRAMsgBox.Show(Nothing, "KSM028E")
                                Return
                            Finally
                                If myStream IsNot Nothing Then
                                    myStream.Close()

                                End If
                            End Try
                        End If
                    End If

                End If
                ' Stage 3 marks the end of loading and import before the export file is built.
                RefreshKS05Status(3)

                '連携ファイルをオープン
                Dim renkeiData As Byte() = EditRenkeiFile()
                Dim commonPLayer As KS02CommonPLayer = New KS02CommonPLayer()
                Dim saveDialog As SaveFileDialog = New SaveFileDialog()
                Dim outCode As String = commonPLayer.GetOutCode("001", _t000khnjh.Gysh_kbn.ToString, _t006cd)

                ' 文字列連結にはStringBuilderを使用
                Dim fileNameBuilder As StringBuilder = New StringBuilder()
                Dim kainNo As String

                ' A missing member number becomes eight zeros, giving a name such as
                ' "00000000_<name>_<code>_<date>.tjd".
                If String.IsNullOrEmpty(_t000khnjh.Kain_no) Then
                    kainNo = "00000000"
                Else
                    kainNo = _t000khnjh.Kain_no
                End If

                fileNameBuilder.Append(kainNo)
                fileNameBuilder.Append("_")
                fileNameBuilder.Append(_t000khnjh.Jgynusi_mei)
                fileNameBuilder.Append("_")
                fileNameBuilder.Append(outCode)
                fileNameBuilder.Append("_")

                ' The fiscal-year value with "1231" appended forms a yyyyMMdd year-end date, so a
                ' year Y becomes "Y1231" before EditYMD reformats it with "gjj".
                fileNameBuilder.Append(commonPLayer.EditYMD("yyyyMMdd", _t000khnjh.Kaik_nend.ToString + "1231", "gjj"))
                fileNameBuilder.Append(".tjd")
                'ファイル保存先の初期設定
                Dim savedFileName As String = fileNameBuilder.ToString()
                saveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

                '種類の設定(連携ファイル）
                saveDialog.Filter = "電子申告データファイル(*.tjd)|*.tjd"

                saveDialog.FileName = savedFileName

                'ダイアログボックスを閉じる前に現在のディレクトリを復元するように設定する
                saveDialog.RestoreDirectory = True

                '存在しないパスが指定されたとき警告を表示する
                saveDialog.CheckPathExists = True

                'デフォルトでは、一番上の種類が選ばれるようにする
                saveDialog.FilterIndex = 1

                '拡張子を自動で付加する
                saveDialog.AddExtension = True

                ' If the user cancels, nothing is written and Main falls through to Finally.
                If (saveDialog.ShowDialog(_ks05Form) = DialogResult.OK) Then
                    '暗号化した連携ファイルを作成する
                    Dim cryptkind As TjCryptLib.TJCRYPT_TYPE = If(String.IsNullOrEmpty(_Password), TjCryptLib.TJCRYPT_TYPE.DEFAULT, TjCryptLib.TJCRYPT_TYPE.PASSWORD)
                    ' The whole byte array is encrypted straight to the chosen path; its length is
                    ' passed as an unsigned count.
                    Dim err As TjCryptLib.TJCRYPT_ERROR = TjCryptLib.TjCryptEncryptMemToFile(renkeiData, CUInt(renkeiData.Length), saveDialog.FileName, cryptkind, _Password)

                    ' On failure, the user sees KSM033E and the error log records the library's
                    ' error name.
                    If err <> TjCryptLib.TJCRYPT_ERROR.SUCCESS Then
                        BRAMsgBox.Show(Nothing, "KSM033E")
                        _logger.WriteErrorLog(BRAMethodBaseName, "「電子申告データファイル」の出力に失敗しました。（" & err.ToString & ")")
                        Return
                    End If

                    'マイナンバーログ
                    If Not String.IsNullOrEmpty(_MyNumberItems.ToCommandlineParamText()) Then
                        Outputマイナンバー出力Log(LogType.電子申告データファイル出力, _t000khnjh)
                    End If
                End If
            End If

        Catch ex As BRASystemException
            ' 例外が発生した時の処理
            BRAExceptionHandler.Execute(Nothing, ex)
        Catch ex As IO.IOException
            ' ファイル使用中の可能性あり
            BRAMsgBox.Show(Nothing, "KSM017E")
        Catch ex As UnauthorizedAccessException
            ' ファイル使用中の可能性あり
            BRAMsgBox.Show(Nothing, "KSM017E")
        Catch ex As Exception
            ' システムエラーが発生した時の処理
            _logger.WriteErrorLog(BRAMethodBaseName, ex, "ZZM499E", Nothing)
            BRAExceptionHandler.Execute(Nothing, ex)
        Finally
            If _ks05Form IsNot Nothing Then
                ' Posted to the status window thread. After BRAExceptionHandler's Application.Exit that
                ' thread may have left its loop and the window may be gone already.
                Try
                    _ks05Form.BeginInvoke(Sub() _ks05Form.Close())
                Catch ex As InvalidOperationException
                End Try
            End If

            ' The logger is still Nothing when the duplicate-instance check returned before it was
            ' created.
            If _logger IsNot Nothing Then
                _logger.WriteInfoLog(BRAMethodBaseName, "METHOD_END", Nothing, Nothing)
            End If
            ' Runs on every exit path, including early returns that happen before any connection
            ' is opened.
            DBConnection.CloseDB()

        End Try

    End Sub

    ''' <summary>
    ''' Splits the argument on commas and needs at least seven fields; fields 0 to 6 go to fixed
    ''' module fields in order. For example, "a,b,c,d,e,f,g" passes with "g" as the password, while
    ''' six fields return False and leave every field unset. A comma inside any of the first seven
    ''' values shifts all later fields.
    ''' </summary>
    Private Function ParseArgsText(ByVal args As String(), ByVal index As Integer) As Boolean
        If args Is Nothing OrElse args.Length <= index Then
            Return False
        End If

        Dim argsText As String = args(index)
        If String.IsNullOrEmpty(argsText) Then
            Return False
        End If

        Dim ary As String() = argsText.Split(","c)
        If ary.Length < 7 Then
            Return False
        End If

        _userIdentify = ary(0)
        _braUserno = ary(1)
        _sinkokuNo = ary(2)
        _shohzKbn = ary(3)
        braVersion = ary(4)
        sdfFilePath = ary(5)
        _Password = ary(6)
        ' The full unsplit text goes to MyNumberItems, with 7 as the index of the first field it
        ' reads.
        _MyNumberItems = MyNumberItems.FromCommandlineParamText(argsText, 7)

        Return True
    End Function

End Module
