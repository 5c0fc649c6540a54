''' <summary>
''' Zeiritsu_kubun keys of the 税率別 (per-rate) rows that SetEleSHB065_1 reads from
''' _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic, in the same column order as SetEleSHB065_2
''' (3, 5, 8, then 0 for the total row).
''' </summary>
Friend Enum TaxRate As Byte
    合計_ = 0
    標準税率３ = 3
    軽減税率３ = 5
    その他５ = 8
End Enum
