Namespace Common
''' <summary>
''' Holds only message codes. It is NotInheritable and its constructor is private, so it is never
''' instantiated. Every value equals its constant's name, so a name is unique only as long as that
''' rule holds.
''' </summary>
Public NotInheritable Class MessageID

    ' db操作成功通知
    Public Const ZZM001W As String = "ZZM001W"
    ' db操作失敗通知
    Public Const ZZM499E As String = "ZZM499E"
    ''' <summary>
    ''' These are Const fields, so callers compile the string into their own code. Changing a value
    ''' here does not reach an assembly that references it until that assembly is rebuilt.
    ''' </summary>
    Public Const ZZM005E As String = "ZZM005E"
    ''' <summary>
    ''' ZZM006E ends the first run of ZZM codes. ZZM002E, ZZM007E and ZZM008E are declared a few
    ''' lines further down, so search the whole class before choosing a new ZZM number.
    ''' </summary>
    Public Const ZZM006E As String = "ZZM006E"
    ' ｼｽﾃﾑｴﾗｰ
    Public Const AZM000E As String = "AZM000E"
    ' TCP 系
    Public Const AZM010E As String = "AZM010E"
    ''' <summary>
    ''' AZM049E comes right after AZM010E. AZM001E through AZM009E and most of the AZM group start
    ''' only after the ACM codes, so a code's position in the file says nothing about its numeric
    ''' order.
    ''' </summary>
    Public Const AZM049E As String = "AZM049E"
    ' ログオンエラー
    Public Const COM003E As String = "COM003E"
    '入力値に不備があります。(不正な拡張子)
    Public Const ZZM002E As String = "ZZM002E"
    '切り取りした画像形式が不正です。
    Public Const ZZM007E As String = "ZZM007E"
    '切り取り比率が不正です。
    Public Const ZZM008E As String = "ZZM008E"
    ' ﾌｧｲﾙ選択ダイアログからｷｬﾝｾﾙした場合
    Public Const FFM000E As String = "FFM000E"
    ' 保存時にｷｬﾝｾﾙした場合
    Public Const FFM002E As String = "FFM002E"
    ' KZM001I ファイルを選択してください。
    Public Const KZM001I As String = "KZM001I"
    ' KZM005W CSVファイルではありません。
    Public Const KZM005W As String = "KZM005W"
    ' KZM007I CSVファイルを選択してください。
    Public Const KZM007I As String = "KZM007I"
    ' KZM010E XMLファイルの読込が失敗しました。
    Public Const KZM010E As String = "KZM010E"

    ''' <summary>
    ''' KZM codes are declared in four separate runs: this one, one after the ITM group, one after
    ''' the JGM group and one after KRM006W. A KZM code that is absent from one run may still be
    ''' declared in another.
    ''' </summary>
    Public Const KZM017E As String = "KZM017E"

    ''' <summary>
    ''' KZM024W is seven characters long. A caller that holds only the six characters KZM024 matches
    ''' neither this code nor KZM024E until it appends the final letter.
    ''' </summary>
    Public Const KZM024W As String = "KZM024W"


    ''' <summary>
    ''' KZM030I has the highest number in this first KZM run. Higher KZM numbers, up to KZM065W,
    ''' appear only in the later runs.
    ''' </summary>
    Public Const KZM030I As String = "KZM030I"

    ''' <summary>
    ''' The AAM group runs from 000 to 019. No constant for 004 or for 008 to 013 is declared in
    ''' this class, so numbering within a group is not contiguous.
    ''' </summary>
    Public Const AAM000E As String = "AAM000E"

    Public Const AAM001E As String = "AAM001E"
    Public Const AAM002E As String = "AAM002E"
    ''' <summary>
    ''' Split at fixed positions, AAM003W gives the prefix AAM (characters 1 to 3), the number 003
    ''' (characters 4 to 6) and the letter W (character 7).
    ''' </summary>
    Public Const AAM003W As String = "AAM003W"
    Public Const AAM005E As String = "AAM005E"
    Public Const AAM006W As String = "AAM006W"
    Public Const AAM007W As String = "AAM007W"
    ''' <summary>
    ''' AAM014E is immediately followed by its I-suffixed partner. Both are needed, because the full
    ''' seven-character string is the key.
    ''' </summary>
    Public Const AAM014E As String = "AAM014E"
    ''' <summary>
    ''' The trailing letter is part of the key. AAM014E and AAM014I differ only in that letter and
    ''' are two separate codes.
    ''' </summary>
    Public Const AAM014I As String = "AAM014I"
    ''' <summary>
    ''' After the AAM014 pair, numbers continue from 015 to 019, and each of those numbers has only
    ''' one letter.
    ''' </summary>
    Public Const AAM015E As String = "AAM015E"
    Public Const AAM016E As String = "AAM016E"
    Public Const AAM017W As String = "AAM017W"
    Public Const AAM018E As String = "AAM018E"
    ''' <summary>
    ''' AAM019E is the last AAM code. The ABM codes that follow are the only group in this part of
    ''' the class with a Japanese comment on almost every constant.
    ''' </summary>
    Public Const AAM019E As String = "AAM019E"


    '過去データの反映をしますか？
    Public Const ABM000I As String = "ABM000I"
    '過去のデータを確認し、あらかじめ登録のあったデータを反映します。
    '少し時間がかかります。また、反映が完了するまでの間は下記の場所には
    '表示されませんので、ご注意ください。
    'また、すでに通常は反映しないこれまでのデータでも、登録日の古いものから
    'さかのぼって反映しますので、それらを取り消したい場合は、
    '手動で削除必要があります。
    Public Const ABM001E As String = "ABM001E"
    '過去データの反映中です。
    Public Const ABM002E As String = "ABM002E"
    '過去データの反映が完了しました。
    Public Const ABM003E As String = "ABM003E"
    '過去データの反映している途中で、処理が中止した履歴が見つかりました。
    '不完全な状態で停止している場合、すでに処理が中断されていると思われます。
    '最新の状態に更新したい場合は、一度処理を途中から再開し、完了後に最初から
    '再実行してください。
    Public Const ABM004E As String = "ABM004E"
    '一度反映を完了している場合、
    'データにずれが生じるためもう一度反映を行わないでください。
    Public Const ABM005E As String = "ABM005E"
    '「まち」データが最新であることが確認されました。
    Public Const ABM006I As String = "ABM006I"

    ''' <summary>
    ''' The ACM group has three members: 000W, 002I and 003I. No ACM001 code is declared here.
    ''' </summary>
    Public Const ACM000W As String = "ACM000W"
    Public Const ACM002I As String = "ACM002I"
    Public Const ACM003I As String = "ACM003I"

    ''' <summary>
    ''' The AZM numbering resumes here at 001. Together with AZM000E, AZM010E and AZM049E near the
    ''' top, the group spans 000 to 064 across two places in the class.
    ''' </summary>
    Public Const AZM001E As String = "AZM001E"

    Public Const AZM002I As String = "AZM002I"
    Public Const AZM003I As String = "AZM003I"

    ''' <summary>
    ''' AZM004E through AZM009E are consecutive. AZM010E is not repeated after them because it is
    ''' already declared in the TCP block near the top.
    ''' </summary>
    Public Const AZM004E As String = "AZM004E"
    Public Const AZM005E As String = "AZM005E"
    Public Const AZM006E As String = "AZM006E"
    Public Const AZM007E As String = "AZM007E"
    Public Const AZM008W As String = "AZM008W"
    Public Const AZM009E As String = "AZM009E"
    ''' <summary>
    ''' AZM011E follows AZM009E directly. Declaring AZM010E here as well would create a second
    ''' member with the same name, and the class would not compile.
    ''' </summary>
    Public Const AZM011E As String = "AZM011E"
    Public Const AZM012E As String = "AZM012E"
    Public Const AZM014W As String = "AZM014W"
    Public Const AZM016E As String = "AZM016E"
    Public Const AZM017E As String = "AZM017E"
    Public Const AZM018E As String = "AZM018E"
    Public Const AZM019I As String = "AZM019I"
    Public Const AZM022E As String = "AZM022E"
    Public Const AZM023E As String = "AZM023E"
    Public Const AZM024W As String = "AZM024W"
    Public Const AZM025E As String = "AZM025E"
    Public Const AZM026E As String = "AZM026E"
    Public Const AZM027E As String = "AZM027E"
    Public Const AZM028E As String = "AZM028E"


    ''' <summary>
    ''' AZM029E to AZM031E continue the run after a blank gap. Blank lines here do not separate
    ''' prefixes or carry meaning; the prefix in the name is the only grouping.
    ''' </summary>
    Public Const AZM029E As String = "AZM029E"
    Public Const AZM030E As String = "AZM030E"
    Public Const AZM031E As String = "AZM031E"


    ''' <summary>
    ''' The AZM numbers jump from 031 to 034 here, so 032 and 033 have no constant in this class.
    ''' </summary>
    Public Const AZM034E As String = "AZM034E"

    Public Const AZM035I As String = "AZM035I"
    Public Const AZM036I As String = "AZM036I"
    Public Const AZM037I As String = "AZM037I"
    Public Const AZM038I As String = "AZM038I"
    Public Const AZM039I As String = "AZM039I"
    Public Const AZM040E As String = "AZM040E"
    Public Const AZM041E As String = "AZM041E"
    Public Const AZM042E As String = "AZM042E"
    Public Const AZM043E As String = "AZM043E"
    Public Const AZM044E As String = "AZM044E"
    Public Const AZM046E As String = "AZM046E"
    Public Const AZM047E As String = "AZM047E"
    Public Const AZM048W As String = "AZM048W"
    Public Const AZM051W As String = "AZM051W"
    Public Const AZM053E As String = "AZM053E"
    Public Const AZM054E As String = "AZM054E"
    Public Const AZM055E As String = "AZM055E"
    Public Const AZM056W As String = "AZM056W"
    Public Const AZM058W As String = "AZM058W"
    Public Const AZM059W As String = "AZM059W"
    Public Const AZM060W As String = "AZM060W"


    ''' <summary>
    ''' AZM064I, two lines below, is the highest AZM number declared. Between here and there, AZM063
    ''' is skipped.
    ''' </summary>
    Public Const AZM061I As String = "AZM061I"
    Public Const AZM062W As String = "AZM062W"
    Public Const AZM064I As String = "AZM064I"


    ''' <summary>
    ''' The BAM group starts at 000. Its members are spread from here to BAM028Q with several unused
    ''' numbers, such as 001, 005, 006, 009 and 011.
    ''' </summary>
    Public Const BAM000E As String = "BAM000E"
    Public Const BAM002E As String = "BAM002E"
    Public Const BAM003E As String = "BAM003E"
    Public Const BAM004I As String = "BAM004I"

    Public Const BAM007E As String = "BAM007E"
    Public Const BAM008E As String = "BAM008E"


    Public Const BAM010E As String = "BAM010E"
    Public Const BAM012E As String = "BAM012E"
    Public Const BAM013E As String = "BAM013E"
    Public Const BAM014E As String = "BAM014E"
    Public Const BAM020E As String = "BAM020E"
    ''' <summary>
    ''' BAM020I and BAM020E differ only in the last letter. Look up codes by the full string, never
    ''' by prefix and number alone.
    ''' </summary>
    Public Const BAM020I As String = "BAM020I"
    ''' <summary>
    ''' BAM021E directly follows the BAM020E/BAM020I pair, so each number in this stretch may appear
    ''' with one or two letters.
    ''' </summary>
    Public Const BAM021E As String = "BAM021E"

    Public Const BAM022I As String = "BAM022I"
    Public Const BAM023I As String = "BAM023I"
    ' ・BAM024Q:ﾃﾞｰﾀを更新します。よろしいですか？
    Public Const BAM024Q As String = "BAM024Q"
    ''' <summary>
    ''' BAM024Q through BAM028Q are five Q-suffixed codes, the longest run of Q codes in the class.
    ''' BAM026Q is written before BAM025Q.
    ''' </summary>
    Public Const BAM026Q As String = "BAM026Q"
    Public Const BAM025Q As String = "BAM025Q"
    Public Const BAM027Q As String = "BAM027Q"
    Public Const BAM028Q As String = "BAM028Q"

    ' ・BIM001I:ﾌｧｲﾙが存在しません。
    Public Const BIM001I As String = "BIM001I"
    ''' <summary>
    ''' The BIM group has four members: BIM001I and the three below. Only BIM001I carries a comment
    ''' describing its text.
    ''' </summary>
    Public Const BIM002E As String = "BIM002E"
    Public Const BIM003E As String = "BIM003E"
    Public Const BIM004I As String = "BIM004I"

    ''' <summary>
    ''' CGM001W is the only constant with the CGM prefix.
    ''' </summary>
    Public Const CGM001W As String = "CGM001W"


    ''' <summary>
    ''' The DAM group covers 000 to 011 and skips 006. Letters within it vary between E, W and I.
    ''' </summary>
    Public Const DAM000E As String = "DAM000E"
    Public Const DAM001E As String = "DAM001E"
    Public Const DAM002W As String = "DAM002W"
    Public Const DAM003W As String = "DAM003W"
    Public Const DAM004I As String = "DAM004I"
    Public Const DAM005E As String = "DAM005E"
    Public Const DAM007E As String = "DAM007E"
    Public Const DAM008E As String = "DAM008E"

    Public Const DAM009E As String = "DAM009E"

    Public Const DAM010E As String = "DAM010E"
    Public Const DAM011E As String = "DAM011E"


    ''' <summary>
    ''' The DBM numbers jump from 001 to 008 and again from 012 to 015, so only ten DBM codes exist
    ''' here.
    ''' </summary>
    Public Const DBM000E As String = "DBM000E"
    Public Const DBM001W As String = "DBM001W"
    Public Const DBM008E As String = "DBM008E"
    Public Const DBM009W As String = "DBM009W"
    Public Const DBM010I As String = "DBM010I"
    Public Const DBM011W As String = "DBM011W"
    Public Const DBM012E As String = "DBM012E"
    Public Const DBM015E As String = "DBM015E"
    Public Const DBM016W As String = "DBM016W"
    Public Const DBM017E As String = "DBM017E"


    ''' <summary>
    ''' DDM000E is the only DDM code. The DEM and EAM codes that follow have no blank lines between
    ''' them, so only the prefix tells them apart.
    ''' </summary>
    Public Const DDM000E As String = "DDM000E"
    Public Const DEM000I As String = "DEM000I"
    Public Const DEM001E As String = "DEM001E"
    Public Const DEM002E As String = "DEM002E"
    Public Const DEM003I As String = "DEM003I"
    Public Const DEM004I As String = "DEM004I"
    Public Const DEM005Q As String = "DEM005Q"
    ''' <summary>
    ''' EAM000E starts a group that skips 001. Its seven members end at EAM007I.
    ''' </summary>
    Public Const EAM000E As String = "EAM000E"
    Public Const EAM002E As String = "EAM002E"
    Public Const EAM003I As String = "EAM003I"
    Public Const EAM004E As String = "EAM004E"
    Public Const EAM005E As String = "EAM005E"
    Public Const EAM006E As String = "EAM006E"
    Public Const EAM007I As String = "EAM007I"

    ''' <summary>
    ''' The ECM group runs from 000 to 016 and skips 004 and 005. A blank line splits it after
    ''' ECM011E, but the group continues below.
    ''' </summary>
    Public Const ECM000E As String = "ECM000E"
    Public Const ECM001I As String = "ECM001I"
    Public Const ECM002E As String = "ECM002E"
    Public Const ECM003I As String = "ECM003I"
    Public Const ECM006I As String = "ECM006I"
    Public Const ECM007I As String = "ECM007I"
    Public Const ECM008E As String = "ECM008E"
    Public Const ECM009E As String = "ECM009E"
    Public Const ECM010I As String = "ECM010I"
    Public Const ECM011E As String = "ECM011E"

    Public Const ECM012I As String = "ECM012I"
    Public Const ECM013I As String = "ECM013I"
    Public Const ECM014I As String = "ECM014I"
    Public Const ECM015W As String = "ECM015W"
    Public Const ECM016I As String = "ECM016I"


    ''' <summary>
    ''' The EFM group has four members, 000 to 003, split by a blank line after EFM002E.
    ''' </summary>
    Public Const EFM000E As String = "EFM000E"
    Public Const EFM001I As String = "EFM001I"
    Public Const EFM002E As String = "EFM002E"

    Public Const EFM003I As String = "EFM003I"
    ''' <summary>
    ''' FBM has two codes, 000E and 002I. The FGM codes that follow skip 001 here because FGM001E is
    ''' declared later in the class.
    ''' </summary>
    Public Const FBM000E As String = "FBM000E"
    Public Const FBM002I As String = "FBM002I"
    Public Const FGM000E As String = "FGM000E"
    Public Const FGM002E As String = "FGM002E"

    ''' <summary>
    ''' FHM002E is the only FHM code. No FHM000 or FHM001 is declared in this class.
    ''' </summary>
    Public Const FHM002E As String = "FHM002E"


    ''' <summary>
    ''' The FLM group holds two I-suffixed codes, 000 and 001.
    ''' </summary>
    Public Const FLM000I As String = "FLM000I"
    Public Const FLM001I As String = "FLM001I"

    ''' <summary>
    ''' The three GBM codes, 000E, 001I and 002E, are consecutive and alternate between E and I.
    ''' </summary>
    Public Const GBM000E As String = "GBM000E"
    Public Const GBM001I As String = "GBM001I"
    Public Const GBM002E As String = "GBM002E"
    ''' <summary>
    ''' GCM000W and GCM001W begin the GCM group. GCM002W to GCM004W are declared near the end of the
    ''' class, between the ZCV codes.
    ''' </summary>
    Public Const GCM000W As String = "GCM000W"
    Public Const GCM001W As String = "GCM001W"
    ''' <summary>
    ''' The HAM group starts at 001 rather than 000 and skips 005. It ends at HAM013E, with two Q
    ''' codes, 011 and 012, just before it.
    ''' </summary>
    Public Const HAM001W As String = "HAM001W"
    Public Const HAM002E As String = "HAM002E"
    Public Const HAM003I As String = "HAM003I"
    Public Const HAM004E As String = "HAM004E"
    Public Const HAM006W As String = "HAM006W"
    Public Const HAM007E As String = "HAM007E"
    Public Const HAM008E As String = "HAM008E"
    Public Const HAM009E As String = "HAM009E"
    Public Const HAM010I As String = "HAM010I"
    Public Const HAM011Q As String = "HAM011Q"
    Public Const HAM012Q As String = "HAM012Q"
    Public Const HAM013E As String = "HAM013E"

    ''' <summary>
    ''' Codes with this prefix run from 000 to 042 with many numbers unused. A blank line after the
    ''' 002 code does not start a new group.
    ''' </summary>
    Public Const IBM000I As String = "IBM000I"
    Public Const IBM002I As String = "IBM002I"

    Public Const IBM003E As String = "IBM003E"
    Public Const IBM007E As String = "IBM007E"
    Public Const IBM010E As String = "IBM010E"
    Public Const IBM011E As String = "IBM011E"
    Public Const IBM012E As String = "IBM012E"
    Public Const IBM013E As String = "IBM013E"
    Public Const IBM014E As String = "IBM014E"
    Public Const IBM017I As String = "IBM017I"
    Public Const IBM022I As String = "IBM022I"
    Public Const IBM023I As String = "IBM023I"
    Public Const IBM024I As String = "IBM024I"

    Public Const IBM026I As String = "IBM026I"
    Public Const IBM027I As String = "IBM027I"

    Public Const IBM028E As String = "IBM028E"
    Public Const IBM031E As String = "IBM031E"
    Public Const IBM032E As String = "IBM032E"


    ' ・IBM033I:取り込み対象のファイルがすでに取り込まれています。
    Public Const IBM033I As String = "IBM033I"

    Public Const IBM034E As String = "IBM034E"
    Public Const IBM035E As String = "IBM035E"
    Public Const IBM036W As String = "IBM036W"
    Public Const IBM037E As String = "IBM037E"
    Public Const IBM038W As String = "IBM038W"
    Public Const IBM039I As String = "IBM039I"
    Public Const IBM040W As String = "IBM040W"
    Public Const IBM041W As String = "IBM041W"
    Public Const IBM042E As String = "IBM042E"
    ''' <summary>
    ''' IHM000E is a group of one. The IIM group starting on the next line covers 000 to 008 without
    ''' a gap.
    ''' </summary>
    Public Const IHM000E As String = "IHM000E"
    Public Const IIM000E As String = "IIM000E"

    Public Const IIM001E As String = "IIM001E"
    Public Const IIM002E As String = "IIM002E"
    Public Const IIM003E As String = "IIM003E"
    Public Const IIM004E As String = "IIM004E"
    Public Const IIM005E As String = "IIM005E"
    Public Const IIM006E As String = "IIM006E"
    Public Const IIM007E As String = "IIM007E"
    Public Const IIM008E As String = "IIM008E"
    ''' <summary>
    ''' The IJM group covers 000 to 004, and only the last of these ends in I.
    ''' </summary>
    Public Const IJM000E As String = "IJM000E"
    Public Const IJM001E As String = "IJM001E"
    Public Const IJM002E As String = "IJM002E"
    Public Const IJM003E As String = "IJM003E"
    Public Const IJM004I As String = "IJM004I"
    ''' <summary>
    ''' IKM000W and ILM000W are each the only member of their group.
    ''' </summary>
    Public Const IKM000W As String = "IKM000W"
    Public Const ILM000W As String = "ILM000W"
    Public Const IMM000E As String = "IMM000E"
    Public Const IMM001E As String = "IMM001E"
    Public Const IMM002E As String = "IMM002E"
    Public Const IMM003W As String = "IMM003W"
    Public Const INM000E As String = "INM000E"
    Public Const INM003E As String = "INM003E"
    Public Const INM004E As String = "INM004E"
    ''' <summary>
    ''' IPM000E is the only IPM code.
    ''' </summary>
    Public Const IPM000E As String = "IPM000E"


    Public Const ITM000I As String = "ITM000I"

    Public Const ITM002W As String = "ITM002W"
    Public Const ITM003W As String = "ITM003W"
    Public Const ITM004W As String = "ITM004W"
    Public Const ITM005W As String = "ITM005W"


    ''' <summary>
    ''' This is the second KZM run. It starts at 031, goes to 036, then drops back to KZM002E.
    ''' Numbers within a run are not sorted.
    ''' </summary>
    Public Const KZM031W As String = "KZM031W"
    Public Const KZM034W As String = "KZM034W"
    Public Const KZM035Q As String = "KZM035Q"
    Public Const KZM036W As String = "KZM036W"
    ''' <summary>
    ''' KZM002E shares its prefix and number with KZM002I further down. The same happens with
    ''' KZM005, KZM007, KZM024, KZM031 and KZM034.
    ''' </summary>
    Public Const KZM002E As String = "KZM002E"
    Public Const KZM003E As String = "KZM003E"
    Public Const KZM004W As String = "KZM004W"
    Public Const KZM005E As String = "KZM005E"
    Public Const KZM006E As String = "KZM006E"
    Public Const KZM007E As String = "KZM007E"
    ''' <summary>
    ''' KZM014E to KZM016E are consecutive. KZM017E, the next number, is declared back in the first
    ''' KZM run.
    ''' </summary>
    Public Const KZM014E As String = "KZM014E"
    Public Const KZM015E As String = "KZM015E"
    Public Const KZM016E As String = "KZM016E"
    Public Const KZM018I As String = "KZM018I"
    ''' <summary>
    ''' KZM043W closes the second KZM run. KZM040W and KZM042E, which sit near it numerically,
    ''' appear in the third and fourth runs.
    ''' </summary>
    Public Const KZM043W As String = "KZM043W"

    ''' <summary>
    ''' FGM001E sits apart from FGM000E and FGM002E. Order within the class has no effect on the
    ''' values.
    ''' </summary>
    Public Const FGM001E As String = "FGM001E"


    ''' <summary>
    ''' The JAM group holds 001 to 005 with no gap and no 000 code.
    ''' </summary>
    Public Const JAM001I As String = "JAM001I"
    Public Const JAM002E As String = "JAM002E"
    Public Const JAM003E As String = "JAM003E"
    Public Const JAM004I As String = "JAM004I"
    Public Const JAM005E As String = "JAM005E"

    ''' <summary>
    ''' The JBM codes run from 000 to 024. Numbers 005, 007 and 010 are not declared, and the last
    ''' four change from E to W and then to I.
    ''' </summary>
    Public Const JBM000E As String = "JBM000E"
    Public Const JBM001E As String = "JBM001E"

    Public Const JBM002E As String = "JBM002E"
    Public Const JBM003E As String = "JBM003E"
    Public Const JBM004E As String = "JBM004E"
    Public Const JBM006E As String = "JBM006E"
    Public Const JBM008E As String = "JBM008E"
    Public Const JBM009I As String = "JBM009I"
    Public Const JBM011E As String = "JBM011E"
    Public Const JBM012E As String = "JBM012E"
    Public Const JBM013E As String = "JBM013E"
    Public Const JBM014E As String = "JBM014E"
    Public Const JBM015E As String = "JBM015E"
    Public Const JBM016E As String = "JBM016E"
    Public Const JBM017E As String = "JBM017E"
    Public Const JBM018E As String = "JBM018E"
    Public Const JBM019E As String = "JBM019E"
    Public Const JBM020E As String = "JBM020E"
    Public Const JBM021W As String = "JBM021W"
    Public Const JBM022W As String = "JBM022W"
    Public Const JBM023I As String = "JBM023I"
    Public Const JBM024I As String = "JBM024I"
    ''' <summary>
    ''' The JEM group has three codes, 001 to 003, split by blank lines.
    ''' </summary>
    Public Const JEM001E As String = "JEM001E"
    Public Const JEM002E As String = "JEM002E"


    Public Const JEM003I As String = "JEM003I"

    ''' <summary>
    ''' The JFM group starts at 002 and runs without gaps to 010. Its last five codes all end in W.
    ''' </summary>
    Public Const JFM002E As String = "JFM002E"
    Public Const JFM003E As String = "JFM003E"
    Public Const JFM004E As String = "JFM004E"
    Public Const JFM005I As String = "JFM005I"
    Public Const JFM006W As String = "JFM006W"
    Public Const JFM007W As String = "JFM007W"
    Public Const JFM008W As String = "JFM008W"
    Public Const JFM009W As String = "JFM009W"
    Public Const JFM010W As String = "JFM010W"
    ''' <summary>
    ''' The JGM group covers 001 and 003 to 006, so JGM002 is skipped.
    ''' </summary>
    Public Const JGM001E As String = "JGM001E"
    Public Const JGM003E As String = "JGM003E"
    Public Const JGM004I As String = "JGM004I"
    Public Const JGM005E As String = "JGM005E"
    Public Const JGM006E As String = "JGM006E"
    ''' <summary>
    ''' KZM002I starts the third KZM run of four codes. Here the run is placed between the JGM and
    ''' KAM groups.
    ''' </summary>
    Public Const KZM002I As String = "KZM002I"
    Public Const KZM040W As String = "KZM040W"
    Public Const KZM053W As String = "KZM053W"
    Public Const KZM060W As String = "KZM060W"
    ''' <summary>
    ''' KAM is the largest group in the class, with 88 constants in two blocks separated by a blank
    ''' line after KAM068E.
    ''' </summary>
    Public Const KAM001W As String = "KAM001W"
    Public Const KAM002E As String = "KAM002E"
    Public Const KAM003E As String = "KAM003E"
    Public Const KAM009E As String = "KAM009E"
    Public Const KAM010E As String = "KAM010E"
    Public Const KAM011E As String = "KAM011E"
    Public Const KAM012E As String = "KAM012E"
    Public Const KAM013E As String = "KAM013E"
    Public Const KAM014E As String = "KAM014E"
    Public Const KAM017W As String = "KAM017W"
    Public Const KAM018E As String = "KAM018E"
    Public Const KAM019E As String = "KAM019E"
    Public Const KAM021E As String = "KAM021E"
    Public Const KAM022E As String = "KAM022E"
    Public Const KAM023E As String = "KAM023E"
    Public Const KAM024E As String = "KAM024E"
    Public Const KAM025E As String = "KAM025E"
    Public Const KAM026E As String = "KAM026E"
    Public Const KAM027E As String = "KAM027E"
    Public Const KAM028E As String = "KAM028E"
    Public Const KAM029E As String = "KAM029E"
    Public Const KAM030E As String = "KAM030E"
    Public Const KAM031E As String = "KAM031E"
    Public Const KAM032W As String = "KAM032W"
    Public Const KAM033E As String = "KAM033E"
    Public Const KAM034E As String = "KAM034E"
    Public Const KAM035E As String = "KAM035E"
    Public Const KAM036E As String = "KAM036E"
    Public Const KAM037E As String = "KAM037E"
    Public Const KAM038E As String = "KAM038E"
    Public Const KAM039E As String = "KAM039E"
    Public Const KAM040I As String = "KAM040I"
    Public Const KAM044W As String = "KAM044W"
    Public Const KAM045E As String = "KAM045E"
    Public Const KAM046I As String = "KAM046I"
    Public Const KAM047I As String = "KAM047I"
    Public Const KAM048I As String = "KAM048I"
    Public Const KAM049E As String = "KAM049E"
    Public Const KAM050E As String = "KAM050E"
    Public Const KAM051E As String = "KAM051E"
    Public Const KAM052E As String = "KAM052E"
    Public Const KAM053E As String = "KAM053E"
    Public Const KAM054E As String = "KAM054E"
    Public Const KAM055E As String = "KAM055E"
    Public Const KAM056E As String = "KAM056E"
    Public Const KAM057E As String = "KAM057E"
    Public Const KAM058E As String = "KAM058E"
    Public Const KAM059E As String = "KAM059E"
    ''' <summary>
    ''' The KAM numbers jump from 059 to 062 and again to 065, 066 and 068, so gaps appear
    ''' throughout the group.
    ''' </summary>
    Public Const KAM062W As String = "KAM062W"
    Public Const KAM065E As String = "KAM065E"
    Public Const KAM066E As String = "KAM066E"
    Public Const KAM068E As String = "KAM068E"

    ''' <summary>
    ''' KAM069E starts the second KAM block. Its codes mostly end in W, with E codes at 069, 071,
    ''' 072, 074, 083 and 090.
    ''' </summary>
    Public Const KAM069E As String = "KAM069E"
    Public Const KAM070W As String = "KAM070W"
    Public Const KAM071E As String = "KAM071E"
    Public Const KAM072E As String = "KAM072E"
    Public Const KAM073W As String = "KAM073W"
    Public Const KAM074E As String = "KAM074E"
    Public Const KAM075W As String = "KAM075W"
    Public Const KAM076W As String = "KAM076W"
    Public Const KAM077W As String = "KAM077W"
    Public Const KAM078W As String = "KAM078W"
    Public Const KAM079W As String = "KAM079W"
    Public Const KAM080W As String = "KAM080W"
    Public Const KAM081W As String = "KAM081W"
    Public Const KAM082W As String = "KAM082W"
    Public Const KAM083E As String = "KAM083E"
    Public Const KAM084W As String = "KAM084W"
    Public Const KAM085W As String = "KAM085W"
    Public Const KAM086W As String = "KAM086W"
    Public Const KAM087W As String = "KAM087W"
    Public Const KAM088W As String = "KAM088W"
    Public Const KAM089W As String = "KAM089W"
    Public Const KAM090E As String = "KAM090E"
    Public Const KAM091W As String = "KAM091W"
    Public Const KAM092W As String = "KAM092W"
    Public Const KAM093W As String = "KAM093W"
    Public Const KAM094W As String = "KAM094W"
    Public Const KAM095W As String = "KAM095W"
    Public Const KAM096W As String = "KAM096W"
    Public Const KAM097W As String = "KAM097W"
    Public Const KAM098W As String = "KAM098W"
    Public Const KAM099W As String = "KAM099W"
    ''' <summary>
    ''' KAM100I raises the number above 099 while keeping the three-digit width. ZZM499E near the
    ''' top has the highest number of any code in the class.
    ''' </summary>
    Public Const KAM100I As String = "KAM100I"
    Public Const KAM101I As String = "KAM101I"
    Public Const KAM102W As String = "KAM102W"
    Public Const KAM103W As String = "KAM103W"
    Public Const KAM104W As String = "KAM104W"

    ''' <summary>
    ''' The KBM group covers 001 to 027. Numbers 007 and 019 are not declared.
    ''' </summary>
    Public Const KBM001E As String = "KBM001E"
    Public Const KBM002E As String = "KBM002E"
    Public Const KBM003E As String = "KBM003E"
    Public Const KBM004E As String = "KBM004E"
    Public Const KBM005E As String = "KBM005E"
    Public Const KBM006E As String = "KBM006E"
    Public Const KBM008I As String = "KBM008I"
    Public Const KBM009I As String = "KBM009I"
    Public Const KBM010I As String = "KBM010I"
    Public Const KBM011E As String = "KBM011E"
    Public Const KBM012E As String = "KBM012E"
    Public Const KBM013E As String = "KBM013E"
    Public Const KBM014E As String = "KBM014E"
    Public Const KBM015E As String = "KBM015E"
    Public Const KBM016E As String = "KBM016E"
    Public Const KBM017W As String = "KBM017W"
    Public Const KBM018E As String = "KBM018E"
    Public Const KBM020E As String = "KBM020E"
    Public Const KBM021E As String = "KBM021E"
    Public Const KBM022E As String = "KBM022E"
    Public Const KBM023E As String = "KBM023E"
    Public Const KBM024E As String = "KBM024E"
    Public Const KBM025E As String = "KBM025E"
    Public Const KBM026W As String = "KBM026W"
    Public Const KBM027E As String = "KBM027E"
    ''' <summary>
    ''' The KCM group skips 003 and 004. From 005 to 010 every code ends in I.
    ''' </summary>
    Public Const KCM001E As String = "KCM001E"
    Public Const KCM002I As String = "KCM002I"
    Public Const KCM005I As String = "KCM005I"
    Public Const KCM006I As String = "KCM006I"
    Public Const KCM007I As String = "KCM007I"
    Public Const KCM008I As String = "KCM008I"
    Public Const KCM009I As String = "KCM009I"
    Public Const KCM010I As String = "KCM010I"
    ''' <summary>
    ''' KDM001I, KFM004I and KRM006W are each the only member of their group.
    ''' </summary>
    Public Const KDM001I As String = "KDM001I"
    ''' <summary>
    ''' The KEM group runs from 001 to 008 without gaps. Only the last code ends in I.
    ''' </summary>
    Public Const KEM001E As String = "KEM001E"
    Public Const KEM002E As String = "KEM002E"
    Public Const KEM003E As String = "KEM003E"
    Public Const KEM004E As String = "KEM004E"
    Public Const KEM005E As String = "KEM005E"
    Public Const KEM006E As String = "KEM006E"
    Public Const KEM007E As String = "KEM007E"
    Public Const KEM008I As String = "KEM008I"
    Public Const KFM004I As String = "KFM004I"
    ''' <summary>
    ''' The KIM group starts at 002. It has three Q codes, 011, 014 and 015, mixed with E codes.
    ''' </summary>
    Public Const KIM002I As String = "KIM002I"
    Public Const KIM003E As String = "KIM003E"
    Public Const KIM004E As String = "KIM004E"
    Public Const KIM005W As String = "KIM005W"
    Public Const KIM006E As String = "KIM006E"
    Public Const KIM007E As String = "KIM007E"
    Public Const KIM008E As String = "KIM008E"
    Public Const KIM009E As String = "KIM009E"
    Public Const KIM010E As String = "KIM010E"
    Public Const KIM011Q As String = "KIM011Q"
    Public Const KIM012E As String = "KIM012E"
    Public Const KIM013E As String = "KIM013E"
    Public Const KIM014Q As String = "KIM014Q"
    Public Const KIM015Q As String = "KIM015Q"
    Public Const KMM001I As String = "KMM001I"
    Public Const KMM002I As String = "KMM002I"
    Public Const KMM003I As String = "KMM003I"
    Public Const KRM006W As String = "KRM006W"
    ''' <summary>
    ''' KZM011I starts the fourth and longest KZM run, which goes on to KZM065W and takes in three
    ''' of the six numbers that have two suffix letters.
    ''' </summary>
    Public Const KZM011I As String = "KZM011I"
    Public Const KZM012I As String = "KZM012I"
    Public Const KZM013I As String = "KZM013I"
    Public Const KZM019W As String = "KZM019W"
    Public Const KZM020W As String = "KZM020W"
    Public Const KZM021W As String = "KZM021W"

    Public Const KZM022E As String = "KZM022E"
    Public Const KZM023E As String = "KZM023E"

    ''' <summary>
    ''' KZM024E is the E partner of KZM024W in the first run. A search for only one of them misses
    ''' the other.
    ''' </summary>
    Public Const KZM024E As String = "KZM024E"
    Public Const KZM025E As String = "KZM025E"
    Public Const KZM026E As String = "KZM026E"

    Public Const KZM027E As String = "KZM027E"

    ''' <summary>
    ''' KZM031I pairs with KZM031W in the second run. KZM032W and KZM033I follow it in sequence.
    ''' </summary>
    Public Const KZM031I As String = "KZM031I"
    Public Const KZM032W As String = "KZM032W"
    Public Const KZM033I As String = "KZM033I"

    ''' <summary>
    ''' KZM034E pairs with KZM034W, declared in the second KZM run.
    ''' </summary>
    Public Const KZM034E As String = "KZM034E"

    Public Const KZM037W As String = "KZM037W"
    Public Const KZM038W As String = "KZM038W"

    Public Const KZM042E As String = "KZM042E"


    Public Const KZM044W As String = "KZM044W"
    ' KZM045Q 履歴は登録されていません。新しい履歴を登録しますか？
    Public Const KZM045Q As String = "KZM045Q"
    Public Const KZM046W As String = "KZM046W"
    Public Const KZM047I As String = "KZM047I"
    ' KZM048W 履歴が選択されていません。新しい履歴を追加します。
    Public Const KZM048W As String = "KZM048W"
    Public Const KZM049I As String = "KZM049I"
    ' KZM050W 削除する履歴が選択されていません。
    Public Const KZM050W As String = "KZM050W"
    Public Const KZM051I As String = "KZM051I"
    Public Const KZM052W As String = "KZM052W"
    Public Const KZM054W As String = "KZM054W"
    Public Const KZM055W As String = "KZM055W"
    Public Const KZM056W As String = "KZM056W"
    Public Const KZM057I As String = "KZM057I"
    Public Const KZM058W As String = "KZM058W"
    Public Const KZM059W As String = "KZM059W"
    ''' <summary>
    ''' KZM061E and KZM062E are the only E codes after KZM042E in this run. KZM060W, which sits
    ''' between them numerically, is in the third run.
    ''' </summary>
    Public Const KZM061E As String = "KZM061E"
    Public Const KZM062E As String = "KZM062E"

    Public Const KZM063W As String = "KZM063W"
    Public Const KZM064W As String = "KZM064W"
    Public Const KZM065W As String = "KZM065W"

    ''' <summary>
    ''' The KSM group runs from 001 to 025. Numbers 009 to 011, 017, 019 and 020 are not declared,
    ''' and only the last code ends in W.
    ''' </summary>
    Public Const KSM001E As String = "KSM001E"
    Public Const KSM002E As String = "KSM002E"
    Public Const KSM003E As String = "KSM003E"
    Public Const KSM004E As String = "KSM004E"
    Public Const KSM005E As String = "KSM005E"
    Public Const KSM006E As String = "KSM006E"
    Public Const KSM007E As String = "KSM007E"
    Public Const KSM008E As String = "KSM008E"
    Public Const KSM012E As String = "KSM012E"
    Public Const KSM013E As String = "KSM013E"
    Public Const KSM014E As String = "KSM014E"
    Public Const KSM015E As String = "KSM015E"
    Public Const KSM016E As String = "KSM016E"
    Public Const KSM018E As String = "KSM018E"
    Public Const KSM021E As String = "KSM021E"
    Public Const KSM022E As String = "KSM022E"
    Public Const KSM023E As String = "KSM023E"
    Public Const KSM024E As String = "KSM024E"
    Public Const KSM025W As String = "KSM025W"
    ''' <summary>
    ''' ZCV codes do not have an M as the third character, unlike the other groups. Code that splits
    ''' a code at fixed positions must allow for this.
    ''' </summary>
    Public Const ZCV001E As String = "ZCV001E"
    ''' <summary>
    ''' With the same fixed positions, ZCV002E splits into ZCV, 002 and E. Only the third character
    ''' differs from the usual M form.
    ''' </summary>
    Public Const ZCV002E As String = "ZCV002E"
    Public Const ZCV003E As String = "ZCV003E"

    ' GCM002W 【{0}】 は合計で{1}件選択されました。
    Public Const GCM002W As String = "GCM002W"
    ' GCM003W 【{0}】 は合計で{1}件更新対象となりました。
    Public Const GCM003W As String = "GCM003W"
    ' GCM004W 【{0}】 は合計で{1}件削除対象となりました。
    Public Const GCM004W As String = "GCM004W"

    ''' <summary>
    ''' ZCV004E and ZCV005E are the last codes before the private constructor. A name that is added
    ''' twice anywhere in the class is reported as a duplicate declaration when the class is
    ''' compiled, not at run time.
    ''' </summary>
    Public Const ZCV004E As String = "ZCV004E"
    Public Const ZCV005E As String = "ZCV005E"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Private Sub New()

    End Sub

End Class
End Namespace
