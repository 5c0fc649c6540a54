' Copies consumption-tax amounts from the module-level table
' _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic into child values of a given XElement, each item
' named by a CTEnnnnn code. Each figure is read from one of four entries (keys 99, 18, 10 and 0)
' and passed to SetSingleElementValue with a MONEY type tag. The one exception is CTE00080, whose
' value comes from KS02CommonPLayer.KeisanZeigaku and carries a FLAG tag. The table must already
' be filled for all four keys before this runs, because the method only reads it. Start and end
' are logged through the shared _logger.
#Region "Option Setting"

Option Strict On

#End Region

#Region "Imports"

Imports CyleLixModel.Xml
Imports System.Xml.Linq
Imports BRCommon.BRALib
Imports Cylelix.BRA.Common.Common

#End Region

Partial Public Module KS02TjRkModule

#Region "定数　32"

#End Region

#Region "変数　32"

#Region "ロガー"
    '2025/05/02 ADD BEGIN

    '2025/05/02 ADD END

#End Region


#End Region

#Region "確定申告データ出力（３２号様式 BRA形式）用関数 32"

    ''' <summary>
    ''' SHB055_2要素データセット関数
    ''' </summary>
    ''' <param name="xElement">処理要素</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>2025/04/29</para>　新規作成　
    ''' </history>
    Private Sub SetEleSHB055_2(ByRef xElement As XElement)

        '自メソッド名を取得
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' The element is changed in place through the reference passed in. It is never reassigned
        ' here, so the caller's variable still points to the same element after the call even
        ' though the parameter is ByRef.
        Try

            'ロガー
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' 控除対象仕入れに係る消費税額
            Call SetSingleElementValue(xElement, "CTE00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Within each group the key order is 99, 18, 10, 0, and the codes rise by 10. Here 99
            ' gives CTE00020, 18 gives 00030, 10 gives 00040 and 0 gives 00050. Reordering the
            ' keys would swap which amount lands in which item.
            Call SetSingleElementValue(xElement, "CTE00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Every call in this method passes 0 as the third argument. Copying a line to add a
            ' new item should keep it unless SetSingleElementValue is checked for what another
            ' value does.
            Call SetSingleElementValue(xElement, "CTE00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' CTE00060 and CTE00070 are not written by this method. The numbering jumps from here
            ' straight to the flag at CTE00080.
            Call SetSingleElementValue(xElement, "CTE00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")

            ' 特例計算(1項事業の場合)を適用 75％ターゲットフラグ
            Dim commonPLayer As New KS02CommonPLayer
            ' This is declared as Object because it takes whatever KeisanZeigaku returns, which is
            ' handed on unchanged as the FLAG value.
            Dim SHB085_75pc_flg_ As Object
            ' Both inputs come only from the key-0 entry: Kiso_shohi_zei_gaku and
            ' Tokureikeisan_1jigyo_75pc. The other three keys play no part in the flag.
            SHB085_75pc_flg_ = commonPLayer.KeisanZeigaku(_t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)
            ' This is the only item in the method written with the FLAG tag. Every other item uses
            ' MONEY.
            Call SetSingleElementValue(xElement, "CTE00080", 0, SHB085_75pc_flg_, "FLAG")

            ' 特例計算(1項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1jigyo_75pc, "MONEY")
            ' From the 1-item group onward, each group starts at a code that is a multiple of 50.
            ' The 1-item group starts at 00090 instead, and codes 00130 and 00140 are not written
            ' here.
            Call SetSingleElementValue(xElement, "CTE00100", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1jigyo_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00110", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1jigyo_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")

            ' 特例計算(1.2項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00150", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_2_75pc, "MONEY")
            ' The 1.2 group takes codes 00150 to 00180. Code 00190 is skipped, and the next group
            ' begins at 00200.
            Call SetSingleElementValue(xElement, "CTE00160", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_2_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_2_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00180", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")

            ' 特例計算(1.3項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00200", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_3_75pc, "MONEY")
            ' The 1.3 group follows the same layout: 99 goes to CTE00200, 18 to 00210, 10 to 00220
            ' and 0 to 00230.
            Call SetSingleElementValue(xElement, "CTE00210", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_3_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00220", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_3_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00230", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")

            ' 特例計算(1.4項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00250", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_4_75pc, "MONEY")
            ' Each pairwise group reads a different Tokureikeisan_x_y_75pc property from the same
            ' four entries. Only the property name and the code block change from one group to the
            ' next.
            Call SetSingleElementValue(xElement, "CTE00260", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00270", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00280", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")

            ' 特例計算(1.5項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00300", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_5_75pc, "MONEY")
            ' The 1.5 group occupies codes 00300 to 00330.
            Call SetSingleElementValue(xElement, "CTE00310", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00320", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00330", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")

            ' 特例計算(1.6項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00350", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_6_75pc, "MONEY")
            ' The 1.6 group occupies codes 00350 to 00380. It is the last group whose pair starts
            ' with 1.
            Call SetSingleElementValue(xElement, "CTE00360", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00370", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00380", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")

            ' 特例計算(2.3項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00400", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_3_75pc, "MONEY")
            ' The pairs starting with 2 run 2.3, 2.4, 2.5, 2.6, and their blocks continue at
            ' 50-code steps from CTE00400.
            Call SetSingleElementValue(xElement, "CTE00410", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_3_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00420", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_3_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00430", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_3_75pc, "MONEY")

            ' 特例計算(2.4項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00450", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_4_75pc, "MONEY")
            ' The 2.4 group uses codes 00450 to 00480, so key 0 here maps to CTE00480.
            Call SetSingleElementValue(xElement, "CTE00460", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00470", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00480", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_4_75pc, "MONEY")

            ' 特例計算(2.5項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00500", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_5_75pc, "MONEY")
            ' Each of these lines reads a table entry again and does not cache it. If a key has no
            ' entry, the lookup or the property access throws, and the exception goes to the Catch
            ' below.
            Call SetSingleElementValue(xElement, "CTE00510", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00520", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00530", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_5_75pc, "MONEY")

            ' 特例計算(2.6項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00550", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_6_75pc, "MONEY")
            ' The 2.6 group occupies codes 00550 to 00580.
            Call SetSingleElementValue(xElement, "CTE00560", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00570", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00580", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")

            ' 特例計算(3.4項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00600", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_4_75pc, "MONEY")
            ' The 3.4 group begins the pairs starting with 3, at CTE00600.
            Call SetSingleElementValue(xElement, "CTE00610", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00620", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_4_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00630", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")

            ' 特例計算(3.5項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00650", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_5_75pc, "MONEY")
            ' The 3.5 group occupies codes 00650 to 00680.
            Call SetSingleElementValue(xElement, "CTE00660", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00670", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00680", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")

            ' 特例計算(3.6項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00700", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_6_75pc, "MONEY")
            ' The 3.6 group occupies codes 00700 to 00730.
            Call SetSingleElementValue(xElement, "CTE00710", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00720", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00730", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")

            ' 特例計算(4.5項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00750", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_4_5_75pc, "MONEY")
            ' The 4.5 and 4.6 groups follow at 00750 and 00800, keeping the same 50-code step.
            Call SetSingleElementValue(xElement, "CTE00760", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_4_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00770", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_4_5_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00780", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")

            ' 特例計算(4.6項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00800", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_4_6_75pc, "MONEY")
            ' The 4.6 group occupies codes 00800 to 00830.
            Call SetSingleElementValue(xElement, "CTE00810", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_4_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00820", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_4_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00830", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")

            ' 特例計算(5.6項事業の場合)を適用 課税標準額（仮受消費税額等）
            Call SetSingleElementValue(xElement, "CTE00850", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_5_6_75pc, "MONEY")
            ' The 5.6 group is the last pairwise group, at codes 00850 to 00880. The next block,
            ' at 00900, reads a different property.
            Call SetSingleElementValue(xElement, "CTE00860", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_5_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00870", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_5_6_75pc, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00880", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")

            ' 特例計算を適用 控除対象仕入れに係る消費税額
            Call SetSingleElementValue(xElement, "CTE00900", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kojo_taisho_shiire_zei_gaku, "MONEY")
            ' The final group reads Kojo_taisho_shiire_zei_gaku instead of
            ' Gensokukeisan_kojo_taisho_shiire_zei_gaku, the property used for CTE00020 to 00050.
            ' The two blocks therefore hold different fields of the same entries.
            Call SetSingleElementValue(xElement, "CTE00910", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "CTE00920", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Key 0 ends the last group at CTE00930, the highest code this method writes.
            Call SetSingleElementValue(xElement, "CTE00930", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")


        Catch
            ' The bare Throw passes the original exception and its stack trace to the caller
            ' unchanged. The Finally block still writes METHOD_END on both the success and the
            ' failure path.
            Throw

        Finally

            'ロガー
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

#End Region

End Module
