' Copies pre-computed consumption-tax amounts from two module-level per-rate dictionaries into an
' XML element, one value per fixed element code, for the SHB0067_2 and SHB0070 sections.
' SetEleSHB067_2 reads _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic and SetEleSHB070 reads
' _t381_shohizei_fuhyo6_zeiritsubetsuDic. Both look entries up by the integer keys 18, 10 and 0,
' so those dictionaries must be filled before either method runs. Every value goes through
' SetSingleElementValue with a type tag, and only one value, the DVE00070 flag, is calculated here
' rather than copied. Both methods bracket their work with start and end entries on the shared
' _logger and pass any failure on unchanged.
Option Strict Off
Option Explicit On
Imports Cylelix.BRA.Common.Common.CommonModule
Imports Cylelix.BRA.TjrMain.tjr
Imports System.Collections.Generic
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.AStringUtil
Imports Cylelix.BRA.ADateFormat
Imports Cylelix.BRA.ANumberFormat
Imports System.Xml

Partial Public Module KS02TjRkModule

    '変数


    '-------------------------------------------------------
    'SHB0067_2の埋め込み
    '-------------------------------------------------------
    Private Sub SetEleSHB067_2(ByRef xElement As Xml.Linq.XElement)

        ' Writes the DVE codes in a fixed order. First come three per-key amounts, then the flag,
        ' then the Tokureikeisan_1jigyo_75pc block and fifteen pair blocks from 1_2 through 5_6,
        ' and last the Kojo_taisho_shiire_zei_gaku row. Inside every block the keys run 18, then
        ' 10, then 0, on codes ten apart. For example, the 1_2 block writes key 18 to DVE00130,
        ' key 10 to DVE00140 and key 0 to DVE00150. Codes between the blocks, such as DVE00050,
        ' DVE00060, DVE00110 and DVE00120, are not written by this method. The name captured here
        ' is reused by both log calls.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name

        ' The Try exists so the Finally end entry is written whether every lookup and write
        ' succeeds or one fails part-way. Nothing here undoes the writes already made before a
        ' failing line.
        Try

            ' The start entry is logged inside the Try, so even if this call throws, the Finally
            ' still attempts the end entry.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '
            '1.事業者の区分ごとの消費税額
            '

            '小売業
            SetSingleElementValue(xElement, "DVE00020", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")

            '
            '2.軽減売上割合(80%)を営む事業者の場合のみの特例計算(75%)
            '

            'その他事業の特例計算有無のチェック
            Dim commonPLayer As New KS02CommonPLayer

            ' KeisanZeigaku receives the key-0 entry's Kiso_shohi_zei_gaku and
            ' Tokureikeisan_1jigyo_75pc. Its result is held as Object without conversion, which
            ' Option Strict Off permits when it is passed on. Only the key-0 entry feeds this
            ' value; the key-18 and key-10 entries play no part in it. A new KS02CommonPLayer is
            ' created for this single call on every run of the method.
            Dim findokuhanbai_tokurei_keisan_umu As Object = commonPLayer.KeisanZeigaku(_t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)

            ' This is the only value in the method sent with the FLAG tag; every other write uses
            ' MONEY. It is written before the special-calculation blocks, so a failure in
            ' KeisanZeigaku stops the method before DVE00080 or any later code is set.
            SetSingleElementValue(xElement, "DVE00070", 0, findokuhanbai_tokurei_keisan_umu, "FLAG")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00080", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1jigyo_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00090", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1jigyo_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業及び第2種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00130", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_2_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00140", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_2_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00150", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業及び第3種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00170", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_3_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00180", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_3_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00190", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業及び第4種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00210", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_4_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00220", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_4_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00230", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業及び第5種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00250", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_5_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00260", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_5_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00270", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第1種事業及び第6種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00290", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_6_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00300", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_6_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00310", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第2種事業及び第3種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00330", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_3_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00340", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_3_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00350", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_3_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第2種事業及び第4種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00370", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_4_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00380", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_4_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00390", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_4_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第2種事業及び第5種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00410", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_5_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00420", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_5_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00430", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_5_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第2種事業及び第6種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00450", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_6_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00460", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_6_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00470", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第3種事業及び第4種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00490", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_4_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00500", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_4_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00510", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第3種事業及び第5種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00530", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_5_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00540", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_5_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00550", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第3種事業及び第6種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00570", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_6_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00580", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_6_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00590", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第4種事業及び第5種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00610", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_4_5_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00620", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_4_5_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00630", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")

            '特例計算-軽減売上割合(80%)を営む事業者であり、第4種事業及び第6種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00650", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_4_6_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00660", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_4_6_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00670", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")


            '特例計算-軽減売上割合(80%)を営む事業者であり、第5種事業及び第6種事業を営む事業者
            '小売業
            SetSingleElementValue(xElement, "DVE00690", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_5_6_75pc, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00700", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_5_6_75pc, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00710", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")

            '
            '3.控除対象仕入明細書
            '

            '本表に転記
            '小売業
            SetSingleElementValue(xElement, "DVE00730", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "DVE00740", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY")
            'その他の事業(第6種～第2種)
            SetSingleElementValue(xElement, "DVE00750", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")

        Catch ex As Exception

            ' The bare Throw passes the exception on with its original stack trace. The Catch adds
            ' no handling, so callers receive the same exception once the Finally has logged.
            Throw

        Finally

            ' Runs on both the success and the failure path, so the end entry is written whether
            ' the Try finished or threw.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

    '-------------------------------------------------------
    'SHB0070の埋め込み
    '-------------------------------------------------------
    Private Sub SetEleSHB070(ByRef xElement As Xml.Linq.XElement)

        ' Writes the Fuhyo6 values from _t381_shohizei_fuhyo6_zeiritsubetsuDic. Paired rows put
        ' key 18 on the lower code and key 10 on a higher code; for example, Kazeihyojun_gaku goes
        ' to AYB00060 for key 18 and AYB00070 for key 10. AYB00240 and AYC00040 each take a single
        ' value from the key-0 entry. All fourteen writes use the MONEY tag and nothing is
        ' calculated here. Codes between them, such as AYB00040, AYB00050 and AYC00020, are not
        ' written by this method.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name

        ' Same structure as SetEleSHB067_2: the Try only guarantees the end log entry, and no
        ' failure is handled or recovered here.
        Try

            ' Logged before the first dictionary lookup, so the start entry is recorded even when
            ' the key-18 entry read on the next write is absent or its lookup fails.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '
            ' 付表6
            '

            '課税資産の譲渡等の額
            '小売業
            SetSingleElementValue(xElement, "AYB00020", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazei_shisan_joto_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYB00030", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazei_shisan_joto_gaku, "MONEY")

            '課税標準額に対する消費税額の計算
            '小売業
            SetSingleElementValue(xElement, "AYB00060", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYB00070", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")

            '消費税額
            '小売業
            SetSingleElementValue(xElement, "AYB00100", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazeihyojun_shohi_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYB00110", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazeihyojun_shohi_zei_gaku, "MONEY")

            '貸倒れに係る税額
            '小売業
            SetSingleElementValue(xElement, "AYB00140", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYB00150", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")

            '売上対価の返還等に係る消費税額
            '小売業
            SetSingleElementValue(xElement, "AYB00180", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Urag_hnkn_shohi_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYB00190", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Urag_hnkn_shohi_zei_gaku, "MONEY")

            '控除対象仕入税額の計算の基礎となる消費税額
            '按分計算以外
            SetSingleElementValue(xElement, "AYB00240", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(0).Koj_shiire_shohi_zei_gaku, "MONEY")

            '4.貸倒れ回収に係る消費税額の計算
            'その他③
            SetSingleElementValue(xElement, "AYC00040", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(0).Tkbt_koj_zei_gaku, "MONEY")

            '5.売上げに係る対価の返還等に係る消費税額
            '課税資産の譲渡等に対する消費税額
            '小売業
            SetSingleElementValue(xElement, "AYD00020", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kashidaore_zei_gaku, "MONEY")
            '建設業等
            SetSingleElementValue(xElement, "AYD00030", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kashidaore_zei_gaku, "MONEY")


        Catch ex As Exception

            ' The bare Throw passes the exception on unchanged, with its original stack trace,
            ' after the Finally has written the end entry.
            Throw

        Finally

            ' Writes the end entry on both paths, under the same name from GetCurrentMethod that
            ' the start entry used, so the two entries can be paired in the log.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

End Module
