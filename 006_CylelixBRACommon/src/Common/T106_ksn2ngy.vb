Imports System.ComponentModel
Namespace Common
''' <summary>
''' TableAttribute without Name maps this class to a table named like the class, T106_ksn2ngy.
''' Renaming the class changes the table LINQ to SQL queries unless Name is added.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T106_ksn2ngy
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every setter. The change tracker only
    ''' needs to know that something on this row is about to change, not which member. Reusing one
    ''' object means a setter allocates nothing for this event. PropertyChanging handlers therefore
    ''' cannot learn which member is changing; that name arrives only with PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Holds the key value exactly as loaded, including the trailing space NChar(2) adds to a
    ''' one-character value.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String
    
    ''' <summary>
    ''' _Shny_kbn1_mei is the field named by the Storage argument on Shny_kbn1_mei, so LINQ to SQL
    ''' writes loaded text straight into it. Only the property setter raises the change events. Code
    ''' inside this class that assigns the field directly gives the change tracker no notice of the
    ''' edit.
    ''' </summary>
    Private _Shny_kbn1_mei As String
    
    ''' <summary>
    ''' Every Nullable member maps Nothing to NULL. NULL and 0 are distinct values in both the
    ''' entity and the table.
    ''' </summary>
    Private _Shny_sktsk_mnsk1_su As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Row 1 count held as Nullable(Of Integer). HasValue = False is how a NULL column appears
    ''' here, so a row saved without this count reads back as Nothing rather than 0.
    ''' </summary>
    Private _Shny_hnnd_sykak1_su As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' This count pairs with the amount field declared next, but the two are stored independently.
    ''' Nothing in the class requires a count of 0 to come with an amount of 0 or Nothing.
    ''' </summary>
    Private _Shny_ksh_tnorsh1_su As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Decimal backing a Money column. Decimal can represent values far beyond the Money range, so
    ''' this field accepts figures the column cannot hold. No check in this class compares the value
    ''' with that range.
    ''' </summary>
    Private _Shny_ksh_tnorsh1_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi1_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh1_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The kmt_tnorsh count and amount close every row from 1 to 12. They mirror the ksh_tnorsh
    ''' pair earlier in the same row.
    ''' </summary>
    Private _Shny_kmt_tnorsh1_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh1_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Row 2 starts here and repeats row 1's layout exactly: one String name, then four Integer
    ''' counts and four Decimal amounts, in the same order.
    ''' </summary>
    Private _Shny_kbn2_mei As String
    
    Private _Shny_sktsk_mnsk2_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak2_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh2_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh2_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi2_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh2_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh2_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh2_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn3_mei As String
    
    Private _Shny_sktsk_mnsk3_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak3_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh3_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh3_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi3_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh3_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh3_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh3_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn4_mei As String
    
    Private _Shny_sktsk_mnsk4_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak4_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh4_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh4_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi4_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh4_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh4_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh4_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn5_mei As String
    
    Private _Shny_sktsk_mnsk5_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak5_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh5_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh5_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi5_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh5_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh5_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh5_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Row 6's name field. Its column is the last ten-character name before the three
    ''' eight-character rows.
    ''' </summary>
    Private _Shny_kbn6_mei As String
    
    Private _Shny_sktsk_mnsk6_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak6_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh6_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh6_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi6_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh6_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh6_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh6_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn7_mei As String
    
    Private _Shny_sktsk_mnsk7_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak7_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh7_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh7_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi7_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh7_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh7_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh7_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' _Shny_kbn8_mei backs an NVarChar(8) column, but a .NET String has no declared length. A
    ''' nine-character name is held here with no complaint, because the class does no width check.
    ''' </summary>
    Private _Shny_kbn8_mei As String
    
    Private _Shny_sktsk_mnsk8_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak8_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh8_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh8_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi8_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh8_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh8_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh8_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn9_mei As String
    
    Private _Shny_sktsk_mnsk9_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak9_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh9_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh9_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi9_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh9_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh9_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh9_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Row 10 returns to the ten-character name width. The field type is String in every row, so
    ''' only the DbType on each property shows which width applies.
    ''' </summary>
    Private _Shny_kbn10_mei As String
    
    Private _Shny_sktsk_mnsk10_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak10_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh10_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh10_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi10_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh10_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh10_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh10_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn11_mei As String
    
    Private _Shny_sktsk_mnsk11_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak11_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh11_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh11_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi11_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh11_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh11_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh11_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Row 12's name field opens the last row with the nine-member layout. That row ends with
    ''' _Shny_kmt_tnorsh12_kngk.
    ''' </summary>
    Private _Shny_kbn12_mei As String
    
    Private _Shny_sktsk_mnsk12_su As System.Nullable(Of Integer)
    
    Private _Shny_hnnd_sykak12_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh12_su As System.Nullable(Of Integer)
    
    Private _Shny_ksh_tnorsh12_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_hnbi12_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh12_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kmt_tnorsh12_su As System.Nullable(Of Integer)
    
    Private _Shny_kmt_tnorsh12_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Rows 13 to 15 of the Shny block have five members, not nine: kbn_mei, shik_su, sesn_su,
    ''' hnbi_kngk and kj_jgyshh_kngk. They have no sktsk_mnsk, hnnd_sykak, ksh_tnorsh or kmt_tnorsh
    ''' columns. Code walking rows 1 to 15 with the row 1 to 12 layout must stop at 12.
    ''' </summary>
    Private _Shny_kbn13_mei As String
    
    ''' <summary>
    ''' First of row 13's two Integer counts. Like the counts in rows 1 to 12 it is Nullable, so
    ''' NULL and 0 stay distinct here as well.
    ''' </summary>
    Private _Shny_shik13_su As System.Nullable(Of Integer)
    
    Private _Shny_sesn13_su As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' hnbi and kj_jgyshh are the only per-row amounts that rows 13 to 15 share with rows 1 to 12.
    ''' The ksh_tnorsh and kmt_tnorsh amounts have no counterpart in these rows.
    ''' </summary>
    Private _Shny_hnbi13_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh13_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kbn14_mei As String
    
    Private _Shny_shik14_su As System.Nullable(Of Integer)
    
    Private _Shny_sesn14_su As System.Nullable(Of Integer)
    
    Private _Shny_hnbi14_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh14_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Row 15 is the last Shny row. No field with 16 in its name exists.
    ''' </summary>
    Private _Shny_kbn15_mei As String
    
    Private _Shny_shik15_su As System.Nullable(Of Integer)
    
    Private _Shny_sesn15_su As System.Nullable(Of Integer)
    
    Private _Shny_hnbi15_kngk As System.Nullable(Of Decimal)
    
    Private _Shny_kj_jgyshh15_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Ztshny block has exactly three name-and-amount pairs, digits 1 to 3. There is no fourth
    ''' row to fill.
    ''' </summary>
    Private _Ztshny_kbn1_mei As String
    
    ''' <summary>
    ''' Each Ztshny amount sits beside its name field, but nothing ties the two together. A name can
    ''' be saved with a Nothing amount, or an amount with a Nothing name.
    ''' </summary>
    Private _Ztshny_kbn1_kngk As System.Nullable(Of Decimal)
    
    Private _Ztshny_kbn2_mei As String
    
    Private _Ztshny_kbn2_kngk As System.Nullable(Of Decimal)
    
    Private _Ztshny_kbn3_mei As String
    
    Private _Ztshny_kbn3_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Nsigi block has four rows, each with a name plus ksh_tnorsh and kmt_tnorsh
    ''' count-and-amount pairs. Unlike Shny rows 1 to 12, it has no sktsk_mnsk, hnnd_sykak, hnbi or
    ''' kj_jgyshh members.
    ''' </summary>
    Private _Nsigi_kbn1_mei As String
    
    ''' <summary>
    ''' Nsigi_ksh_tnorsh1_su uses the same ksh_tnorsh wording as the Shny rows but is its own
    ''' column. Setting one never touches the other.
    ''' </summary>
    Private _Nsigi_ksh_tnorsh1_su As System.Nullable(Of Integer)
    
    Private _Nsigi_ksh_tnorsh1_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kmt_tnorsh1_su As System.Nullable(Of Integer)
    
    Private _Nsigi_kmt_tnorsh1_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kbn2_mei As String
    
    Private _Nsigi_ksh_tnorsh2_su As System.Nullable(Of Integer)
    
    Private _Nsigi_ksh_tnorsh2_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kmt_tnorsh2_su As System.Nullable(Of Integer)
    
    Private _Nsigi_kmt_tnorsh2_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kbn3_mei As String
    
    Private _Nsigi_ksh_tnorsh3_su As System.Nullable(Of Integer)
    
    Private _Nsigi_ksh_tnorsh3_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kmt_tnorsh3_su As System.Nullable(Of Integer)
    
    Private _Nsigi_kmt_tnorsh3_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kbn4_mei As String
    
    Private _Nsigi_ksh_tnorsh4_su As System.Nullable(Of Integer)
    
    Private _Nsigi_ksh_tnorsh4_kngk As System.Nullable(Of Decimal)
    
    Private _Nsigi_kmt_tnorsh4_su As System.Nullable(Of Integer)
    
    Private _Nsigi_kmt_tnorsh4_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Ytnn block has four rows of name, ni_su count and three amounts: chngn, gnbts and gnsn.
    ''' </summary>
    Private _Ytnn_shme1_mei As String
    
    ''' <summary>
    ''' _Ytnn_ni1_su is the only Integer in each Ytnn row. The three fields after it are Decimal
    ''' amounts.
    ''' </summary>
    Private _Ytnn_ni1_su As System.Nullable(Of Integer)
    
    Private _Ytnn_chngn1_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnbts1_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnsn1_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_shme2_mei As String
    
    Private _Ytnn_ni2_su As System.Nullable(Of Integer)
    
    Private _Ytnn_chngn2_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnbts2_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnsn2_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_shme3_mei As String
    
    Private _Ytnn_ni3_su As System.Nullable(Of Integer)
    
    Private _Ytnn_chngn3_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnbts3_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnsn3_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_shme4_mei As String
    
    Private _Ytnn_ni4_su As System.Nullable(Of Integer)
    
    Private _Ytnn_chngn4_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnbts4_kngk As System.Nullable(Of Decimal)
    
    Private _Ytnn_gnsn4_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Snjkyr block has four rows of eight members: shme, zkgr, nnr, juj_tsk, chngn, shoy, gnsn
    ''' and birth_date. The two counts are Byte, the three amounts are Money, and birth_date is
    ''' nullable Date.
    ''' </summary>
    Private _Snjkyr_shme1_mei As String
    
    Private _Snjkyr_zkgr1_mei As String
    
    ''' <summary>
    ''' Nullable(Of Byte), to match a TinyInt column. Adding it to an Integer yields an Integer, and
    ''' storing such a result back here needs a narrowing conversion to Byte.
    ''' </summary>
    Private _Snjkyr_nnr1_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_juj_tsk1_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_chngn1_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_shoy1_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_gnsn1_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Each of the four Snjkyr rows ends with its own birth-date field. These four and
    ''' _Sishksn_date are the only five Date fields in the class.
    ''' </summary>
    Private _Snjkyr_birth_date1 As System.Nullable(Of Date)
    
    Private _Snjkyr_shme2_mei As String
    
    Private _Snjkyr_zkgr2_mei As String
    
    Private _Snjkyr_nnr2_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_juj_tsk2_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_chngn2_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_shoy2_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_gnsn2_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_birth_date2 As System.Nullable(Of Date)
    
    Private _Snjkyr_shme3_mei As String
    
    Private _Snjkyr_zkgr3_mei As String
    
    Private _Snjkyr_nnr3_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_juj_tsk3_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_chngn3_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_shoy3_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_gnsn3_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_birth_date3 As System.Nullable(Of Date)
    
    Private _Snjkyr_shme4_mei As String
    
    Private _Snjkyr_zkgr4_mei As String
    
    Private _Snjkyr_nnr4_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_juj_tsk4_su As System.Nullable(Of Byte)
    
    Private _Snjkyr_chngn4_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_shoy4_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_gnsn4_kngk As System.Nullable(Of Decimal)
    
    Private _Snjkyr_birth_date4 As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The Nsbtk members carry no row digit, so there is one value per row of this table.
    ''' Nsbtk_sktsk_mnsk_su is the only Int among them; the rest are Money.
    ''' </summary>
    Private _Nsbtk_sktsk_mnsk_su As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' After the single Integer count, the four remaining Nsbtk fields are Decimal amounts.
    ''' </summary>
    Private _Nsbtk_ksh_tnorsh_kngk As System.Nullable(Of Decimal)
    
    Private _Nsbtk_hnbi_kngk As System.Nullable(Of Decimal)
    
    Private _Nsbtk_kjshh_kngk As System.Nullable(Of Decimal)
    
    Private _Nsbtk_kmt_tnorsh_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Gk block holds stand-alone figures stored in their own columns. Nothing in this class
    ''' computes them from the other members or keeps them in step when those change.
    ''' </summary>
    Private _Gk_hnbi_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' From here to the end of the Gk group, every field maps to Money except _Gk_ytnn_ni_su and
    ''' _Gk_snjkyr_juj_tsk_su, which map to Int.
    ''' </summary>
    Private _Gk_kjshh_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ztsshyn_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ksh_tnorsh_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_kmt_tnorsh_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn1_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn2_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn3_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn_othe_shky_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' One of only two Integer fields among the twenty-three Gk fields. Arithmetic that mixes it
    ''' with the Decimal Gk amounts widens it to Decimal.
    ''' </summary>
    Private _Gk_ytnn_ni_su As System.Nullable(Of Integer)
    
    Private _Gk_ytnn_gnkn_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn_gnbts_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn_gk_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_ytnn_gnsn_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr1_shky_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' This field is spelled with snjkyrh2, while its neighbours use snjkyr1, snjkyr3 and snjkyr4.
    ''' The field, its Storage string, the column and the property all share this spelling, so code
    ''' that builds these names from a row number will not find it.
    ''' </summary>
    Private _Gk_snjkyrh2_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr3_shky_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr4_shky_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' An Integer, so it can hold a value such as 1020. No single Snjkyr_juj_tsk TinyInt member can
    ''' reach that, because each stops at 255.
    ''' </summary>
    Private _Gk_snjkyr_juj_tsk_su As System.Nullable(Of Integer)
    
    Private _Gk_snjkyr_chngn_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr_shoy_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr_gk_kngk As System.Nullable(Of Decimal)
    
    Private _Gk_snjkyr_gnsn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Sishksn_date and Sishksnusr_mei are ordinary columns. Nothing in this class fills them on
    ''' save, so they change only when a caller sets them.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    ''' <summary>
    ''' _Sishksnusr_mei maps to NVarChar(40), the widest text column here. The other text widths in
    ''' this class are 2, 8, 10 and 18.
    ''' </summary>
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' Every field starts as Nothing. Kssnsh_skbt_kbn is NOT NULL and the key, so it must be set
    ''' before InsertOnSubmit and SubmitChanges, or the insert fails. All other columns are inserted
    ''' as NULL when left unset.
    ''' </summary>
    Public Sub New()
        ' Only Object's constructor runs and no setter is called, so creating an instance raises
        ' neither event. LINQ to SQL also uses this parameterless constructor to build objects for
        ' query results, then fills the Storage fields.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' This is the only key column and the row's identity. The DataContext keys its identity cache
    ''' on it, so there is at most one row per two-character value. LINQ to SQL refuses a changed
    ''' key on a loaded row at SubmitChanges. To move a row to another key, delete the row and
    ''' insert a new one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kssnsh_skbt_kbn() As String
        Get
            ' Returns the stored value unchanged, with no trimming, so callers comparing keys must
            ' allow for NChar padding.
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set
            ' The column is NChar(2), so SQL Server pads shorter values to two characters. A row
            ' saved as "1" reads back as "1 " with a trailing space. Setting "1" again on that
            ' loaded row fails this ordinal comparison and counts as a key change, even though SQL
            ' Server matches "1" and "1 " as equal.
            If ((String.Equals(Me._Kssnsh_skbt_kbn, value) = false)) Then
                ' The Changing event must come before the assignment on the next line. Swapping
                ' the two lines would let the tracker snapshot the new value as the original, so
                ' neither the update nor its concurrency check would see the edit.
                Me.SendPropertyChanging
                ' The setter checks neither Nothing nor length. A Nothing key or a three-character
                ' key is stored here, and nothing in this class rejects it.
                Me._Kssnsh_skbt_kbn = value
                ' PropertyChanged comes after the assignment, so a handler that reads
                ' Kssnsh_skbt_kbn already gets the new value. The literal must match the property
                ' name exactly, or bindings to this property never refresh.
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Storage names the private field, so LINQ to SQL writes loaded values straight into
    ''' _Shny_kbn1_mei and bypasses this setter. No Changing or Changed events fire while rows are
    ''' read. Renaming the field without updating this string makes the mapping fail when the
    ''' DataContext builds its model. Name must match the database column, and the property name
    ''' itself may differ from it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn1_mei", Storage:="_Shny_kbn1_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn1_mei() As String
        Get
            ' Returns Nothing for a NULL column or an instance never assigned. An empty string
            ' comes back only if a caller stored one, because the setter keeps "" and Nothing
            ' apart.
            Return Me._Shny_kbn1_mei
        End Get
        Set
            ' String.Equals(a, b) is ordinal, case-sensitive and null-safe on both sides. "abc" to
            ' "ABC" is a change, "abc" to "abc " is a change, and Nothing to "" is a change that
            ' stores an empty string instead of NULL.
            If ((String.Equals(Me._Shny_kbn1_mei, value) = false)) Then
                ' Raised while _Shny_kbn1_mei still holds the old text. A snapshot the tracker
                ' takes at this moment therefore records the pre-edit name as the original.
                Me.SendPropertyChanging
                ' The setter does no length check. A value longer than the column's NVarChar(10)
                ' is accepted here and fails only when SubmitChanges sends it to SQL Server.
                Me._Shny_kbn1_mei = value
                ' The literal is the property name, not the column name shny_kbn1_mei. Handlers
                ' and bindings compare against the property name, so this is the string they must
                ' look for.
                Me.SendPropertyChanged("Shny_kbn1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int range is -2,147,483,648 to 2,147,483,647. The setter does not reject negative values, so
    ''' any sign rule has to be applied by the caller.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk1_su", Storage:="_Shny_sktsk_mnsk1_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk1_su() As System.Nullable(Of Integer)
        Get
            ' Hands back the Nullable unchanged. Reading .Value when HasValue is False throws
            ' InvalidOperationException. GetValueOrDefault turns NULL into 0, which hides the
            ' distinction the setter keeps.
            Return Me._Shny_sktsk_mnsk1_su
        End Get
        Set
            ' Nothing equals Nothing, but Nothing and 0 differ. Clearing a field to Nothing or
            ' setting 0 on a NULL column both count as changes and reach the database, as NULL and
            ' 0 respectively.
            If (Me._Shny_sktsk_mnsk1_su.Equals(value) = false) Then
                ' Reached only when the test above found a difference: Nothing to 5, 5 to 6 or 5
                ' to Nothing, but never 5 to 5.
                Me.SendPropertyChanging
                ' Nullable(Of Integer) is a structure, so this line copies the value. Later
                ' changes to the caller's variable do not reach the field.
                Me._Shny_sktsk_mnsk1_su = value
                ' A misspelled literal would still compile. Listeners would then be told about a
                ' member that does not exist, and bound controls would not refresh.
                Me.SendPropertyChanged("Shny_sktsk_mnsk1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Column shny_hnnd_sykak1_su, type Int. With no CanBeNull argument the mapping treats the
    ''' column as nullable, which fits the Nullable(Of Integer) property type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak1_su", Storage:="_Shny_hnnd_sykak1_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak1_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak1_su
        End Get
        Set
            ' Worked case: the loaded value is 3 and a caller sets 3 again. Equals returns True,
            ' no event fires and the row stays unmodified. Setting 4 instead runs the three lines
            ' below.
            If (Me._Shny_hnnd_sykak1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak1_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' There is no UpdateCheck argument, so the default applies. The value loaded for this column
    ''' goes into the WHERE clause of an UPDATE, and if someone else changed it in the meantime the
    ''' UPDATE matches no row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh1_su", Storage:="_Shny_ksh_tnorsh1_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh1_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh1_su
        End Get
        Set
            ' Out-of-range Integers cannot reach this test. Under Visual Basic's default overflow
            ' checking, a caller's sum above 2,147,483,647 throws OverflowException before the
            ' setter is called.
            If (Me._Shny_ksh_tnorsh1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh1_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The SQL money type keeps four decimal places and ranges from -922,337,203,685,477.5808 to
    ''' 922,337,203,685,477.5807. A Decimal outside that range fails at SubmitChanges. A value such
    ''' as 12.345678 is not kept as entered, so a reload can return a figure different from the one
    ''' set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh1_kngk", Storage:="_Shny_ksh_tnorsh1_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh1_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the Decimal as last set or loaded. The getter does no rounding, so before a
            ' save it shows the caller's figure rather than what the column will hold.
            Return Me._Shny_ksh_tnorsh1_kngk
        End Get
        Set
            ' Nullable(Of Decimal).Equals compares numeric value, not scale. Replacing 1.0 with
            ' 1.00 counts as no change: no event fires, the field keeps the old scale, and the row
            ' stays unmodified.
            If (Me._Shny_ksh_tnorsh1_kngk.Equals(value) = false) Then
                ' Raised while the field still holds the loaded amount. At SubmitChanges the
                ' current value is compared with the original captured here to decide whether
                ' shny_ksh_tnorsh1_kngk goes into the UPDATE.
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh1_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A separate Money column with default update checking. Its value and Shny_ksh_tnorsh1_kngk
    ''' are stored independently, and neither setter reads the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi1_kngk", Storage:="_Shny_hnbi1_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi1_kngk
        End Get
        Set
            ' Sign is not checked. A stored 50 and a new -50 differ, so both events fire and -50
            ' is kept. Any rule about negative amounts has to be enforced by the caller.
            If (Me._Shny_hnbi1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi1_kngk = value
                Me.SendPropertyChanged("Shny_hnbi1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh1_kngk", Storage:="_Shny_kj_jgyshh1_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh1_kngk
        End Get
        Set
            ' Me._Shny_kj_jgyshh1_kngk is a Nullable structure, never a null reference. Calling
            ' Equals on it cannot throw, even when it holds no value.
            If (Me._Shny_kj_jgyshh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' If a PropertyChanging handler throws, control never reaches this assignment. The
                ' field keeps its old amount and PropertyChanged is not raised.
                Me._Shny_kj_jgyshh1_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh1_su", Storage:="_Shny_kmt_tnorsh1_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh1_su() As System.Nullable(Of Integer)
        Get
            ' Reading raises no event, so code that inspects these counts in a loop never marks
            ' the row as modified.
            Return Me._Shny_kmt_tnorsh1_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh1_su = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh1_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh1_kngk", Storage:="_Shny_kmt_tnorsh1_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh1_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Written before PropertyChanged is raised. If a handler of that event throws, the
                ' new amount is already stored and stays stored.
                Me._Shny_kmt_tnorsh1_kngk = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 2's name column has the same NVarChar(10) width as row 1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn2_mei", Storage:="_Shny_kbn2_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn2_mei() As String
        Get
            Return Me._Shny_kbn2_mei
        End Get
        Set
            ' This uses the shared two-argument String.Equals, so the test works when the field is
            ' Nothing. Calling Me._Shny_kbn2_mei.Equals(value) on an unset name would throw
            ' NullReferenceException.
            If ((String.Equals(Me._Shny_kbn2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn2_mei = value
                Me.SendPropertyChanged("Shny_kbn2_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk2_su", Storage:="_Shny_sktsk_mnsk2_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk2_su() As System.Nullable(Of Integer)
        Get
            ' Holds Nothing until a value is loaded or set, because the constructor assigns no
            ' field.
            Return Me._Shny_sktsk_mnsk2_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk2_su = value
                ' Each call names a single member, such as "Shny_sktsk_mnsk2_su". No event reports
                ' a row number by itself, so a handler that cares about row 2 has to list that
                ' row's member names.
                Me.SendPropertyChanged("Shny_sktsk_mnsk2_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak2_su", Storage:="_Shny_hnnd_sykak2_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak2_su
        End Get
        Set
            If (Me._Shny_hnnd_sykak2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak2_su = value
                ' A handler that reacts by setting another member of this object runs that
                ' member's whole setter, events included, before this setter returns.
                Me.SendPropertyChanged("Shny_hnnd_sykak2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DbType is also what DataContext.CreateDatabase uses when it creates this column from the
    ''' mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh2_su", Storage:="_Shny_ksh_tnorsh2_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh2_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh2_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh2_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh2_kngk", Storage:="_Shny_ksh_tnorsh2_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh2_kngk
        End Get
        Set
            ' An UPDATE writes only the members whose current value differs from the tracker's
            ' original. An amount that is changed and then set back to its loaded figure before
            ' submit is not sent.
            If (Me._Shny_ksh_tnorsh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh2_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi2_kngk", Storage:="_Shny_hnbi2_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi2_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns Nothing for NULL. In Visual Basic, adding a Nothing nullable to a number
            ' yields Nothing, so summing amounts across rows needs a rule for empty ones.
            Return Me._Shny_hnbi2_kngk
        End Get
        Set
            If (Me._Shny_hnbi2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi2_kngk = value
                Me.SendPropertyChanged("Shny_hnbi2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh2_kngk", Storage:="_Shny_kj_jgyshh2_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh2_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh2_kngk = value
                ' Both events pass Me as the sender, so one handler can serve many instances and
                ' tell them apart by that argument.
                Me.SendPropertyChanged("Shny_kj_jgyshh2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh2_su", Storage:="_Shny_kmt_tnorsh2_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh2_su
        End Get
        Set
            ' Worked case: a count loaded as 12 and set to 12 fires nothing. Set to 13, it raises
            ' PropertyChanging, stores 13, then raises PropertyChanged with "Shny_kmt_tnorsh2_su".
            If (Me._Shny_kmt_tnorsh2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh2_su = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh2_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh2_kngk", Storage:="_Shny_kmt_tnorsh2_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh2_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh2_kngk = value
                ' Last member of row 2. The next property starts row 3 with the same nine-member
                ' pattern.
                Me.SendPropertyChanged("Shny_kmt_tnorsh2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 3's name, still ten characters wide. Rows 7 to 9 are the only Shny rows with a narrower
    ''' name column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn3_mei", Storage:="_Shny_kbn3_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn3_mei() As String
        Get
            Return Me._Shny_kbn3_mei
        End Get
        Set
            ' Ordinal comparison sees text as UTF-16 code units. "é" typed as one code point and
            ' "e" followed by a combining accent look the same on screen but differ here, so
            ' switching between them counts as a change.
            If ((String.Equals(Me._Shny_kbn3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn3_mei = value
                Me.SendPropertyChanged("Shny_kbn3_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk3_su", Storage:="_Shny_sktsk_mnsk3_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk3_su() As System.Nullable(Of Integer)
        Get
            ' The getter returns a copy of the Nullable structure, so altering that copy never
            ' alters this instance.
            Return Me._Shny_sktsk_mnsk3_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Within this class, this is the only statement that writes _Shny_sktsk_mnsk3_su.
                ' Loaded values arrive through the Storage field instead, without events.
                Me._Shny_sktsk_mnsk3_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk3_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak3_su", Storage:="_Shny_hnnd_sykak3_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak3_su
        End Get
        Set
            ' Nullable(Of Integer).Equals boxes its argument. A Nothing value becomes a null
            ' reference and a set value becomes a boxed Integer, which is how Nothing and 0 end up
            ' unequal.
            If (Me._Shny_hnnd_sykak3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak3_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak3_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh3_su", Storage:="_Shny_ksh_tnorsh3_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh3_su
        End Get
        Set
            ' Equals, not the = operator, is what makes Nothing-to-Nothing a no-change. With the
            ' lifted = operator, Nothing = Nothing yields Nothing, which an If treats as False.
            If (Me._Shny_ksh_tnorsh3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh3_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money tops out just above 922 trillion. Setting 1,000,000,000,000,000 is accepted here, but
    ''' the column cannot hold it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh3_kngk", Storage:="_Shny_ksh_tnorsh3_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh3_kngk
        End Get
        Set
            If (Me._Shny_ksh_tnorsh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh3_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh3_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi3_kngk", Storage:="_Shny_hnbi3_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi3_kngk() As System.Nullable(Of Decimal)
        Get
            ' Comparisons elsewhere need care. Shny_hnbi3_kngk > 0 yields Nothing when the amount
            ' is unset, and an If treats that as False.
            Return Me._Shny_hnbi3_kngk
        End Get
        Set
            If (Me._Shny_hnbi3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi3_kngk = value
                Me.SendPropertyChanged("Shny_hnbi3_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh3_kngk", Storage:="_Shny_kj_jgyshh3_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh3_kngk() As System.Nullable(Of Decimal)
        Get
            ' ToString on an unset Nullable returns an empty string. A report that prints this
            ' value shows a blank, not 0, for NULL.
            Return Me._Shny_kj_jgyshh3_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh3_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh3_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh3_su", Storage:="_Shny_kmt_tnorsh3_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh3_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh3_su = value
                ' Handlers run on the calling thread before this setter returns, so a slow
                ' PropertyChanged handler delays every assignment to this member.
                Me.SendPropertyChanged("Shny_kmt_tnorsh3_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh3_kngk", Storage:="_Shny_kmt_tnorsh3_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh3_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh3_kngk.Equals(value) = false) Then
                ' SendPropertyChanging is Overridable and is called through Me. A derived class's
                ' override therefore runs here instead of the base version.
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh3_kngk = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh3_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn4_mei", Storage:="_Shny_kbn4_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn4_mei() As String
        Get
            Return Me._Shny_kbn4_mei
        End Get
        Set
            ' Ordinal comparison also separates full-width and half-width forms. A full-width
            ' digit one and "1" are different names here.
            If ((String.Equals(Me._Shny_kbn4_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn4_mei = value
                Me.SendPropertyChanged("Shny_kbn4_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Column shny_sktsk_mnsk4_su is signed 32-bit Int. A figure such as 3,000,000,000 does not fit
    ''' an Integer, so it can never be assigned to this member at all.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk4_su", Storage:="_Shny_sktsk_mnsk4_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sktsk_mnsk4_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk4_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk4_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak4_su", Storage:="_Shny_hnnd_sykak4_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak4_su
        End Get
        Set
            ' There is no range check. -1 differs from any non-negative stored count, so it passes
            ' this test and is kept as -1.
            If (Me._Shny_hnnd_sykak4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak4_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak4_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh4_su", Storage:="_Shny_ksh_tnorsh4_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh4_su() As System.Nullable(Of Integer)
        Get
            ' A NULL loaded from the table and a value a caller cleared to Nothing look the same
            ' through this getter.
            Return Me._Shny_ksh_tnorsh4_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh4_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Amounts in this class are Decimal, not Double. 0.1 + 0.2 sums to exactly 0.3 here before the
    ''' value is stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh4_kngk", Storage:="_Shny_ksh_tnorsh4_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh4_kngk
        End Get
        Set
            If (Me._Shny_ksh_tnorsh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh4_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh4_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi4_kngk", Storage:="_Shny_hnbi4_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi4_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returned as a Decimal. Converting it with CInt rounds .5 to the nearest even
            ' integer, so 2.5 becomes 2. The class itself never converts it.
            Return Me._Shny_hnbi4_kngk
        End Get
        Set
            If (Me._Shny_hnbi4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi4_kngk = value
                Me.SendPropertyChanged("Shny_hnbi4_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh4_kngk", Storage:="_Shny_kj_jgyshh4_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh4_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh4_kngk = value
                ' Raised with the name of row 4's kj_jgyshh amount only. A binding to
                ' Shny_kj_jgyshh4_kngk refreshes, while bindings to the same amount in other rows
                ' do not.
                Me.SendPropertyChanged("Shny_kj_jgyshh4_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh4_su", Storage:="_Shny_kmt_tnorsh4_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh4_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh4_su = value
                ' When this call returns, the new count exists only in memory. Nothing reaches the
                ' database until the DataContext's SubmitChanges runs.
                Me.SendPropertyChanged("Shny_kmt_tnorsh4_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh4_kngk", Storage:="_Shny_kmt_tnorsh4_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh4_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh4_kngk = value
                ' Ends row 4. With nine members per row, rows 1 to 4 account for 36 of the Shny
                ' members.
                Me.SendPropertyChanged("Shny_kmt_tnorsh4_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn5_mei", Storage:="_Shny_kbn5_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn5_mei() As String
        Get
            Return Me._Shny_kbn5_mei
        End Get
        Set
            ' Characters outside the Basic Multilingual Plane count twice. A name of six such
            ' characters has a Length of 12, and NVarChar(10) counts width in the same UTF-16
            ' units.
            If ((String.Equals(Me._Shny_kbn5_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn5_mei = value
                Me.SendPropertyChanged("Shny_kbn5_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk5_su", Storage:="_Shny_sktsk_mnsk5_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk5_su() As System.Nullable(Of Integer)
        Get
            ' Test HasValue before doing arithmetic. If(Shny_sktsk_mnsk5_su, 0) is one way to read
            ' NULL as 0 in a calculation where the distinction does not matter.
            Return Me._Shny_sktsk_mnsk5_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk5_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk5_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk5_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak5_su", Storage:="_Shny_hnnd_sykak5_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak5_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak5_su
        End Get
        Set
            If (Me._Shny_hnnd_sykak5_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak5_su = value
                ' Raised once per effective change. If the stored count is 3 and a caller sets 4
                ' ten times, only the first assignment reaches this line.
                Me.SendPropertyChanged("Shny_hnnd_sykak5_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column with the default update check. It takes part in the optimistic concurrency test
    ''' of every UPDATE and DELETE for this row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh5_su", Storage:="_Shny_ksh_tnorsh5_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh5_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh5_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh5_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh5_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh5_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh5_kngk", Storage:="_Shny_ksh_tnorsh5_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh5_kngk
        End Get
        Set
            If (Me._Shny_ksh_tnorsh5_kngk.Equals(value) = false) Then
                ' PropertyChanging is raised even when nothing listens to PropertyChanged. The two
                ' events have separate handler lists, and each is checked for Nothing on its own.
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh5_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh5_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi5_kngk", Storage:="_Shny_hnbi5_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi5_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returned as a bare Decimal with no format or currency attached, so display
            ' formatting is left to the caller.
            Return Me._Shny_hnbi5_kngk
        End Get
        Set
            If (Me._Shny_hnbi5_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi5_kngk = value
                Me.SendPropertyChanged("Shny_hnbi5_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh5_kngk", Storage:="_Shny_kj_jgyshh5_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh5_kngk
        End Get
        Set
            ' Decimal equality is exact. 0.3 and 0.30000000001 differ, so even a tiny difference
            ' left by a calculation counts as a change and puts the column into the next UPDATE.
            If (Me._Shny_kj_jgyshh5_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh5_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh5_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh5_su", Storage:="_Shny_kmt_tnorsh5_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh5_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh5_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh5_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Runs after PropertyChanging, even if a handler of that event has cached the old
                ' value. Once this line runs, this object no longer holds the old count.
                Me._Shny_kmt_tnorsh5_su = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh5_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh5_kngk", Storage:="_Shny_kmt_tnorsh5_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh5_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh5_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh5_kngk = value
                ' Ends row 5, bringing the row 1 to 5 total to 45 Shny members.
                Me.SendPropertyChanged("Shny_kmt_tnorsh5_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn6_mei", Storage:="_Shny_kbn6_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn6_mei() As String
        Get
            Return Me._Shny_kbn6_mei
        End Get
        Set
            ' Control characters and line breaks pass this test like any other text, because the
            ' setter does not filter them.
            If ((String.Equals(Me._Shny_kbn6_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn6_mei = value
                Me.SendPropertyChanged("Shny_kbn6_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk6_su", Storage:="_Shny_sktsk_mnsk6_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk6_su() As System.Nullable(Of Integer)
        Get
            ' Nothing means the column was NULL or the member was never set. The getter cannot
            ' tell which.
            Return Me._Shny_sktsk_mnsk6_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk6_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk6_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk6_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak6_su", Storage:="_Shny_hnnd_sykak6_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak6_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak6_su
        End Get
        Set
            ' Nullable(Of Integer).Equals needs no HasValue check first. It handles a set or unset
            ' field against a set or unset value in all four combinations.
            If (Me._Shny_hnnd_sykak6_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak6_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak6_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh6_su", Storage:="_Shny_ksh_tnorsh6_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh6_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh6_su
        End Get
        Set
            ' Worked case: 9 to Nothing. The boxed Nothing makes Equals return False, so clearing
            ' the count is a change that will store NULL.
            If (Me._Shny_ksh_tnorsh6_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh6_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh6_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh6_kngk", Storage:="_Shny_ksh_tnorsh6_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh6_kngk
        End Get
        Set
            ' Decimal zero written as 0 or as -0.0 compares equal, so switching between those
            ' forms is not treated as a change.
            If (Me._Shny_ksh_tnorsh6_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh6_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh6_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi6_kngk", Storage:="_Shny_hnbi6_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi6_kngk
        End Get
        Set
            If (Me._Shny_hnbi6_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi6_kngk = value
                ' The event is raised only after the field write has finished. A handler that
                ' reads Shny_hnbi6_kngk sees the new amount.
                Me.SendPropertyChanged("Shny_hnbi6_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh6_kngk", Storage:="_Shny_kj_jgyshh6_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh6_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh6_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh6_kngk = value
                ' Each setter raises exactly one PropertyChanging and one PropertyChanged per real
                ' change, so listeners can count edits one by one.
                Me.SendPropertyChanged("Shny_kj_jgyshh6_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh6_su", Storage:="_Shny_kmt_tnorsh6_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh6_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh6_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh6_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh6_su = value
                ' Setting this count never changes any other member. Related figures, such as the
                ' matching amount or the Gk totals, must be updated by the caller if they should
                ' agree.
                Me.SendPropertyChanged("Shny_kmt_tnorsh6_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh6_kngk", Storage:="_Shny_kmt_tnorsh6_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh6_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh6_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh6_kngk = value
                ' Row 6 ends here. The next row keeps the same nine members but narrows the name
                ' column.
                Me.SendPropertyChanged("Shny_kmt_tnorsh6_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Shny_kbn7_mei to Shny_kbn9_mei are NVarChar(8). Eight characters is the most that can be
    ''' saved here, while rows 1 to 6 and 10 to 15 allow ten.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn7_mei", Storage:="_Shny_kbn7_mei", DbType:="NVarChar(8)")>  _
    Public Property Shny_kbn7_mei() As String
        Get
            ' Returns whatever was stored, including a name longer than eight characters that has
            ' been set but not yet submitted.
            Return Me._Shny_kbn7_mei
        End Get
        Set
            ' Worked case: stored "ABCDEFGH" (eight characters) and new "ABCDEFGHI" (nine). The
            ' strings differ and the change is recorded, because the setter never looks at the
            ' column width.
            If ((String.Equals(Me._Shny_kbn7_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn7_mei = value
                Me.SendPropertyChanged("Shny_kbn7_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk7_su", Storage:="_Shny_sktsk_mnsk7_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk7_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sktsk_mnsk7_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk7_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk7_su = value
                ' Rows 7 to 9 differ from their neighbours only in the name width. Their Integer
                ' counts keep the full Int range.
                Me.SendPropertyChanged("Shny_sktsk_mnsk7_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak7_su", Storage:="_Shny_hnnd_sykak7_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak7_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak7_su
        End Get
        Set
            If (Me._Shny_hnnd_sykak7_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak7_su = value
                ' Raised for row 7 only. Rows do not share event names, even when their members
                ' have the same role.
                Me.SendPropertyChanged("Shny_hnnd_sykak7_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh7_su", Storage:="_Shny_ksh_tnorsh7_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh7_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh7_su
        End Get
        Set
            ' Worked case: a count loaded as Nothing and set to 0 fails Equals. The events fire
            ' and the UPDATE writes 0 where the column was NULL.
            If (Me._Shny_ksh_tnorsh7_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh7_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh7_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh7_kngk", Storage:="_Shny_ksh_tnorsh7_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh7_kngk
        End Get
        Set
            ' Decimal keeps up to 28 fractional digits, so a value computed by division can carry
            ' far more places than Money stores.
            If (Me._Shny_ksh_tnorsh7_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh7_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh7_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi7_kngk", Storage:="_Shny_hnbi7_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi7_kngk
        End Get
        Set
            ' Nothing is a legal new value. Setting it on a stored 75 makes Equals return False,
            ' and NULL is written at the next submit.
            If (Me._Shny_hnbi7_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi7_kngk = value
                Me.SendPropertyChanged("Shny_hnbi7_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh7_kngk", Storage:="_Shny_kj_jgyshh7_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh7_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh7_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Within this class, this is the only statement that writes _Shny_kj_jgyshh7_kngk.
                ' Loaded values arrive through the Storage field without passing here.
                Me._Shny_kj_jgyshh7_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh7_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh7_su", Storage:="_Shny_kmt_tnorsh7_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh7_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh7_su
        End Get
        Set
            ' Worked case: stored 2, new 2 gives no events; stored 2, new -2 gives both events and
            ' keeps -2.
            If (Me._Shny_kmt_tnorsh7_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh7_su = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh7_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh7_kngk", Storage:="_Shny_kmt_tnorsh7_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh7_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh7_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh7_kngk = value
                ' Ends row 7 and the 63rd Shny member counted from row 1.
                Me.SendPropertyChanged("Shny_kmt_tnorsh7_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn8_mei", Storage:="_Shny_kbn8_mei", DbType:="NVarChar(8)")>  _
    Public Property Shny_kbn8_mei() As String
        Get
            Return Me._Shny_kbn8_mei
        End Get
        Set
            ' Case matters in this test. "abc" and "ABC" are different names, so changing only the
            ' letter case is recorded and saved.
            If ((String.Equals(Me._Shny_kbn8_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn8_mei = value
                Me.SendPropertyChanged("Shny_kbn8_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk8_su", Storage:="_Shny_sktsk_mnsk8_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk8_su() As System.Nullable(Of Integer)
        Get
            ' The getter reads the field only, with no query, so it reflects the value as of the
            ' load or the last set, not what is in the table now.
            Return Me._Shny_sktsk_mnsk8_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk8_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk8_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk8_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak8_su", Storage:="_Shny_hnnd_sykak8_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak8_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak8_su
        End Get
        Set
            ' Worked case: stored 100, new 101. Equals is False, so PropertyChanging, the write
            ' and PropertyChanged follow in that order.
            If (Me._Shny_hnnd_sykak8_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak8_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak8_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh8_su", Storage:="_Shny_ksh_tnorsh8_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh8_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh8_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh8_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Stores the new count before listeners of PropertyChanged run. A handler that
                ' throws leaves the count changed.
                Me._Shny_ksh_tnorsh8_su = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh8_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh8_kngk", Storage:="_Shny_ksh_tnorsh8_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh8_kngk
        End Get
        Set
            ' Amounts with more than four decimal places pass this test as differences from the
            ' stored figure, even if they would round to the same Money value.
            If (Me._Shny_ksh_tnorsh8_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh8_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh8_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi8_kngk", Storage:="_Shny_hnbi8_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi8_kngk
        End Get
        Set
            ' Worked case: stored Nothing, new 0.00. Equals is False, so the amount becomes a
            ' stored zero instead of NULL.
            If (Me._Shny_hnbi8_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi8_kngk = value
                Me.SendPropertyChanged("Shny_hnbi8_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh8_kngk", Storage:="_Shny_kj_jgyshh8_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh8_kngk
        End Get
        Set
            ' Row 8's kj_jgyshh amount. Only Shny rows 1 to 15 have kj_jgyshh members.
            If (Me._Shny_kj_jgyshh8_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh8_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh8_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh8_su", Storage:="_Shny_kmt_tnorsh8_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh8_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh8_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh8_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh8_su = value
                ' A binding that shows row 8's kmt_tnorsh count refreshes on this name alone.
                Me.SendPropertyChanged("Shny_kmt_tnorsh8_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh8_kngk", Storage:="_Shny_kmt_tnorsh8_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh8_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh8_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh8_kngk = value
                ' Ends row 8 and the second of the three eight-character-name rows.
                Me.SendPropertyChanged("Shny_kmt_tnorsh8_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn9_mei", Storage:="_Shny_kbn9_mei", DbType:="NVarChar(8)")>  _
    Public Property Shny_kbn9_mei() As String
        Get
            ' Holds Nothing for an unset name. Code that concatenates this value treats Nothing as
            ' an empty string under Visual Basic's & operator.
            Return Me._Shny_kbn9_mei
        End Get
        Set
            ' Row 9's name column is NVarChar(8), like rows 7 and 8. An assignment of ten
            ' characters passes this test unchanged.
            If ((String.Equals(Me._Shny_kbn9_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn9_mei = value
                Me.SendPropertyChanged("Shny_kbn9_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk9_su", Storage:="_Shny_sktsk_mnsk9_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk9_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sktsk_mnsk9_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk9_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk9_su = value
                ' Uses the literal "Shny_sktsk_mnsk9_su". Renaming the property without editing
                ' this string leaves listeners waiting for the old name.
                Me.SendPropertyChanged("Shny_sktsk_mnsk9_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak9_su", Storage:="_Shny_hnnd_sykak9_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak9_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak9_su
        End Get
        Set
            If (Me._Shny_hnnd_sykak9_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak9_su = value
                ' Raised after the Integer copy into the field. No conversion happens here,
                ' because value and field share the type Nullable(Of Integer).
                Me.SendPropertyChanged("Shny_hnnd_sykak9_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh9_su", Storage:="_Shny_ksh_tnorsh9_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh9_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh9_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh9_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh9_su = value
                ' Only row 9's ksh_tnorsh count changes. The amount next to it keeps its old
                ' figure until a caller sets it.
                Me.SendPropertyChanged("Shny_ksh_tnorsh9_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh9_kngk", Storage:="_Shny_ksh_tnorsh9_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh9_kngk
        End Get
        Set
            ' Worked case: stored 1234.5678, new 1234.5679. They differ by one ten-thousandth, so
            ' the change is recorded.
            If (Me._Shny_ksh_tnorsh9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh9_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh9_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi9_kngk", Storage:="_Shny_hnbi9_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi9_kngk
        End Get
        Set
            If (Me._Shny_hnbi9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi9_kngk = value
                ' Raised for a change of any size, however small. The setter has no tolerance for
                ' near-equal amounts.
                Me.SendPropertyChanged("Shny_hnbi9_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh9_kngk", Storage:="_Shny_kj_jgyshh9_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh9_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh9_kngk = value
                ' The tracker's original for this column is captured around this call. Without it
                ' the edit would not be seen as a change.
                Me.SendPropertyChanged("Shny_kj_jgyshh9_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh9_su", Storage:="_Shny_kmt_tnorsh9_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh9_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh9_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh9_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh9_su = value
                ' Handlers get the property name, not the old or new value. They must read the
                ' property to learn what it holds now.
                Me.SendPropertyChanged("Shny_kmt_tnorsh9_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh9_kngk", Storage:="_Shny_kmt_tnorsh9_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh9_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh9_kngk = value
                ' Ends row 9, the last row with an eight-character name.
                Me.SendPropertyChanged("Shny_kmt_tnorsh9_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 10's name column is back to NVarChar(10), matching rows 1 to 6.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn10_mei", Storage:="_Shny_kbn10_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn10_mei() As String
        Get
            Return Me._Shny_kbn10_mei
        End Get
        Set
            ' A string that differs only by a trailing or leading space counts as new, because no
            ' trimming happens before the test.
            If ((String.Equals(Me._Shny_kbn10_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn10_mei = value
                Me.SendPropertyChanged("Shny_kbn10_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk10_su", Storage:="_Shny_sktsk_mnsk10_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk10_su() As System.Nullable(Of Integer)
        Get
            ' Returns the count as stored. Rows 10 to 12 follow the same Int mapping as the
            ' earlier rows.
            Return Me._Shny_sktsk_mnsk10_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk10_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk10_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk10_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak10_su", Storage:="_Shny_hnnd_sykak10_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak10_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak10_su
        End Get
        Set
            ' Worked case: stored 0, new Nothing. Equals is False, so this clears the count, and
            ' NULL will replace 0 in the table.
            If (Me._Shny_hnnd_sykak10_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak10_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak10_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh10_su", Storage:="_Shny_ksh_tnorsh10_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh10_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh10_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh10_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh10_su = value
                ' No row-level event exists. A listener that wants to react to any change in row
                ' 10 must watch all nine of its member names.
                Me.SendPropertyChanged("Shny_ksh_tnorsh10_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh10_kngk", Storage:="_Shny_ksh_tnorsh10_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh10_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh10_kngk
        End Get
        Set
            If (Me._Shny_ksh_tnorsh10_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh10_kngk = value
                ' The write completes before PropertyChanged is raised, so a handler that
                ' recalculates a figure from this amount sees the new value.
                Me.SendPropertyChanged("Shny_ksh_tnorsh10_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi10_kngk", Storage:="_Shny_hnbi10_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi10_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi10_kngk
        End Get
        Set
            ' Worked case: stored 10, new 10.0. They compare equal as Decimal values, so nothing
            ' fires.
            If (Me._Shny_hnbi10_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi10_kngk = value
                Me.SendPropertyChanged("Shny_hnbi10_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh10_kngk", Storage:="_Shny_kj_jgyshh10_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh10_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh10_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh10_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh10_kngk = value
                ' Raised with the property's own name. The class has no grouping or batching of
                ' events.
                Me.SendPropertyChanged("Shny_kj_jgyshh10_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh10_su", Storage:="_Shny_kmt_tnorsh10_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh10_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh10_su
        End Get
        Set
            ' No event fires when the value is equal, so a screen that relies on PropertyChanged
            ' to mark a form dirty stays clean after an identical re-entry.
            If (Me._Shny_kmt_tnorsh10_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh10_su = value
                Me.SendPropertyChanged("Shny_kmt_tnorsh10_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh10_kngk", Storage:="_Shny_kmt_tnorsh10_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh10_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh10_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh10_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh10_kngk = value
                ' Ends row 10, bringing the count to 90 Shny members from row 1.
                Me.SendPropertyChanged("Shny_kmt_tnorsh10_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn11_mei", Storage:="_Shny_kbn11_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn11_mei() As String
        Get
            Return Me._Shny_kbn11_mei
        End Get
        Set
            ' Worked case: stored Nothing, new Nothing. String.Equals returns True and nothing
            ' fires.
            If ((String.Equals(Me._Shny_kbn11_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn11_mei = value
                Me.SendPropertyChanged("Shny_kbn11_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk11_su", Storage:="_Shny_sktsk_mnsk11_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk11_su() As System.Nullable(Of Integer)
        Get
            ' The value is read without any lock. The class keeps no synchronisation of its own.
            Return Me._Shny_sktsk_mnsk11_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk11_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk11_su = value
                Me.SendPropertyChanged("Shny_sktsk_mnsk11_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak11_su", Storage:="_Shny_hnnd_sykak11_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak11_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak11_su
        End Get
        Set
            ' Worked case: stored 15, new 16. Equals is False, so the events fire and 16 is
            ' stored.
            If (Me._Shny_hnnd_sykak11_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak11_su = value
                Me.SendPropertyChanged("Shny_hnnd_sykak11_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh11_su", Storage:="_Shny_ksh_tnorsh11_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh11_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh11_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh11_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh11_su = value
                ' Listeners that filter by name should expect "Shny_ksh_tnorsh11_su" exactly, with
                ' the same case as the property.
                Me.SendPropertyChanged("Shny_ksh_tnorsh11_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh11_kngk", Storage:="_Shny_ksh_tnorsh11_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh11_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh11_kngk
        End Get
        Set
            ' Money values are exchanged with SQL Server as Decimal. Comparison here stays in
            ' Decimal and never passes through Double.
            If (Me._Shny_ksh_tnorsh11_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh11_kngk = value
                Me.SendPropertyChanged("Shny_ksh_tnorsh11_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi11_kngk", Storage:="_Shny_hnbi11_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi11_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi11_kngk
        End Get
        Set
            If (Me._Shny_hnbi11_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi11_kngk = value
                ' Reached only on a real change, so a handler that logs edits sees one entry per
                ' effective assignment.
                Me.SendPropertyChanged("Shny_hnbi11_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh11_kngk", Storage:="_Shny_kj_jgyshh11_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh11_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh11_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh11_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh11_kngk = value
                ' Raised for row 11 only, leaving row 11's other members and all Gk totals
                ' untouched.
                Me.SendPropertyChanged("Shny_kj_jgyshh11_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh11_su", Storage:="_Shny_kmt_tnorsh11_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh11_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh11_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh11_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh11_su = value
                ' Row 11's kmt_tnorsh count maps to Int like every other count in rows 1 to 12.
                Me.SendPropertyChanged("Shny_kmt_tnorsh11_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh11_kngk", Storage:="_Shny_kmt_tnorsh11_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh11_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh11_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh11_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh11_kngk = value
                ' Ends row 11. One more row of this layout follows before the five-member rows
                ' begin.
                Me.SendPropertyChanged("Shny_kmt_tnorsh11_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn12_mei", Storage:="_Shny_kbn12_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn12_mei() As String
        Get
            Return Me._Shny_kbn12_mei
        End Get
        Set
            ' The name is compared, not validated. Any String, including Nothing and "", is
            ' accepted when it differs from the stored one.
            If ((String.Equals(Me._Shny_kbn12_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn12_mei = value
                Me.SendPropertyChanged("Shny_kbn12_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sktsk_mnsk12_su", Storage:="_Shny_sktsk_mnsk12_su", DbType:="Int")>  _
    Public Property Shny_sktsk_mnsk12_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sktsk_mnsk12_su
        End Get
        Set
            If (Me._Shny_sktsk_mnsk12_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sktsk_mnsk12_su = value
                ' Row 12 is the last row with an sktsk_mnsk member. Rows 13 to 15 have none.
                Me.SendPropertyChanged("Shny_sktsk_mnsk12_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnnd_sykak12_su", Storage:="_Shny_hnnd_sykak12_su", DbType:="Int")>  _
    Public Property Shny_hnnd_sykak12_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_hnnd_sykak12_su
        End Get
        Set
            If (Me._Shny_hnnd_sykak12_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnnd_sykak12_su = value
                ' Worked case: stored 4, new 4 fires nothing; new 5 fires both events and keeps 5.
                Me.SendPropertyChanged("Shny_hnnd_sykak12_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh12_su", Storage:="_Shny_ksh_tnorsh12_su", DbType:="Int")>  _
    Public Property Shny_ksh_tnorsh12_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_ksh_tnorsh12_su
        End Get
        Set
            If (Me._Shny_ksh_tnorsh12_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh12_su = value
                ' Last ksh_tnorsh count in the Shny block. Rows 13 to 15 have no such member.
                Me.SendPropertyChanged("Shny_ksh_tnorsh12_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_ksh_tnorsh12_kngk", Storage:="_Shny_ksh_tnorsh12_kngk", DbType:="Money")>  _
    Public Property Shny_ksh_tnorsh12_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_ksh_tnorsh12_kngk
        End Get
        Set
            If (Me._Shny_ksh_tnorsh12_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_ksh_tnorsh12_kngk = value
                ' Last ksh_tnorsh amount in the Shny block. Code that loops over ksh_tnorsh
                ' amounts must stop after row 12.
                Me.SendPropertyChanged("Shny_ksh_tnorsh12_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi12_kngk", Storage:="_Shny_hnbi12_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi12_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi12_kngk
        End Get
        Set
            If (Me._Shny_hnbi12_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi12_kngk = value
                ' Row 12's hnbi amount. Unlike ksh_tnorsh, the hnbi members continue into rows 13
                ' to 15.
                Me.SendPropertyChanged("Shny_hnbi12_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh12_kngk", Storage:="_Shny_kj_jgyshh12_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh12_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh12_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh12_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh12_kngk = value
                ' Row 12's kj_jgyshh amount. This member also continues into rows 13 to 15.
                Me.SendPropertyChanged("Shny_kj_jgyshh12_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh12_su", Storage:="_Shny_kmt_tnorsh12_su", DbType:="Int")>  _
    Public Property Shny_kmt_tnorsh12_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_kmt_tnorsh12_su
        End Get
        Set
            If (Me._Shny_kmt_tnorsh12_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh12_su = value
                ' Last kmt_tnorsh count in the Shny block. Nsigi rows have their own kmt_tnorsh
                ' counts as separate columns.
                Me.SendPropertyChanged("Shny_kmt_tnorsh12_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kmt_tnorsh12_kngk", Storage:="_Shny_kmt_tnorsh12_kngk", DbType:="Money")>  _
    Public Property Shny_kmt_tnorsh12_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kmt_tnorsh12_kngk
        End Get
        Set
            If (Me._Shny_kmt_tnorsh12_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kmt_tnorsh12_kngk = value
                ' Ends row 12, the 108th member of the nine-member layout: twelve rows of nine.
                Me.SendPropertyChanged("Shny_kmt_tnorsh12_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 13's name keeps the ten-character limit of rows 1 to 6, not the eight of rows 7 to 9.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn13_mei", Storage:="_Shny_kbn13_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn13_mei() As String
        Get
            ' Returns row 13's name exactly as stored. Row 13's members are the name, two counts
            ' and two amounts.
            Return Me._Shny_kbn13_mei
        End Get
        Set
            ' Worked case: stored "A", new "A " (with a trailing space). Ordinal comparison sees
            ' two characters against one, so the change is recorded.
            If ((String.Equals(Me._Shny_kbn13_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn13_mei = value
                Me.SendPropertyChanged("Shny_kbn13_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Shny_shik13_su and Shny_sesn13_su, and their 14 and 15 twins, exist only in rows 13 to 15.
    ''' No member of rows 1 to 12 shares these names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_shik13_su", Storage:="_Shny_shik13_su", DbType:="Int")>  _
    Public Property Shny_shik13_su() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing or an Integer. This count has no counterpart in rows 1 to 12, so
            ' code shared with those rows cannot read it by pattern.
            Return Me._Shny_shik13_su
        End Get
        Set
            ' Same Nullable test as the other counts: Nothing and 0 differ, and equal values fire
            ' nothing.
            If (Me._Shny_shik13_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_shik13_su = value
                Me.SendPropertyChanged("Shny_shik13_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Column shny_sesn13_su, Int, default update checking. The column name ends in _su like every
    ''' count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sesn13_su", Storage:="_Shny_sesn13_su", DbType:="Int")>  _
    Public Property Shny_sesn13_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sesn13_su
        End Get
        Set
            If (Me._Shny_sesn13_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sesn13_su = value
                ' Raised only for sesn13. The matching shik13 count is unaffected.
                Me.SendPropertyChanged("Shny_sesn13_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Rows 13 to 15 keep hnbi and kj_jgyshh amounts with the same Money limits as rows 1 to 12.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi13_kngk", Storage:="_Shny_hnbi13_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi13_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returned as stored. No member in this class derives row 13's hnbi amount from other
            ' rows.
            Return Me._Shny_hnbi13_kngk
        End Get
        Set
            If (Me._Shny_hnbi13_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi13_kngk = value
                ' Raised with row 13's hnbi name. Listeners for row 12's hnbi amount are not
                ' notified.
                Me.SendPropertyChanged("Shny_hnbi13_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column, nullable, default update checking, the same mapping as row 12's kj_jgyshh
    ''' amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh13_kngk", Storage:="_Shny_kj_jgyshh13_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh13_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh13_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh13_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh13_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh13_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 14's name, NVarChar(10). Only rows 7 to 9 use eight.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn14_mei", Storage:="_Shny_kbn14_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn14_mei() As String
        Get
            Return Me._Shny_kbn14_mei
        End Get
        Set
            ' Full-string ordinal comparison. Changing one character anywhere in the name counts
            ' as a change.
            If ((String.Equals(Me._Shny_kbn14_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn14_mei = value
                Me.SendPropertyChanged("Shny_kbn14_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 14's first count, Int, nullable, with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_shik14_su", Storage:="_Shny_shik14_su", DbType:="Int")>  _
    Public Property Shny_shik14_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_shik14_su
        End Get
        Set
            ' Worked case: stored 3, new Nothing. Equals is False, so the count is cleared and
            ' NULL is saved.
            If (Me._Shny_shik14_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_shik14_su = value
                Me.SendPropertyChanged("Shny_shik14_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 14's second count uses the same Int mapping as shik14.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sesn14_su", Storage:="_Shny_sesn14_su", DbType:="Int")>  _
    Public Property Shny_sesn14_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sesn14_su
        End Get
        Set
            If (Me._Shny_sesn14_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sesn14_su = value
                ' Listeners receive "Shny_sesn14_su". They cannot tell from the event which row
                ' the member belongs to except from the digits in the name.
                Me.SendPropertyChanged("Shny_sesn14_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 14's hnbi amount is a Money column with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi14_kngk", Storage:="_Shny_hnbi14_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi14_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi14_kngk
        End Get
        Set
            If (Me._Shny_hnbi14_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi14_kngk = value
                Me.SendPropertyChanged("Shny_hnbi14_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 14's kj_jgyshh amount uses the same mapping as rows 1 to 13.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh14_kngk", Storage:="_Shny_kj_jgyshh14_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh14_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh14_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh14_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh14_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh14_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 15's name, the last Shny name column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kbn15_mei", Storage:="_Shny_kbn15_mei", DbType:="NVarChar(10)")>  _
    Public Property Shny_kbn15_mei() As String
        Get
            Return Me._Shny_kbn15_mei
        End Get
        Set
            ' Worked case: stored "X", new "x". Ordinal comparison is case-sensitive, so the
            ' change is recorded.
            If ((String.Equals(Me._Shny_kbn15_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Shny_kbn15_mei = value
                Me.SendPropertyChanged("Shny_kbn15_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 15's shik count, the last of the three shik members.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_shik15_su", Storage:="_Shny_shik15_su", DbType:="Int")>  _
    Public Property Shny_shik15_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_shik15_su
        End Get
        Set
            If (Me._Shny_shik15_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_shik15_su = value
                Me.SendPropertyChanged("Shny_shik15_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Row 15's sesn count, the last of the three sesn members.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_sesn15_su", Storage:="_Shny_sesn15_su", DbType:="Int")>  _
    Public Property Shny_sesn15_su() As System.Nullable(Of Integer)
        Get
            Return Me._Shny_sesn15_su
        End Get
        Set
            If (Me._Shny_sesn15_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_sesn15_su = value
                Me.SendPropertyChanged("Shny_sesn15_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last hnbi amount in the Shny block.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_hnbi15_kngk", Storage:="_Shny_hnbi15_kngk", DbType:="Money")>  _
    Public Property Shny_hnbi15_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_hnbi15_kngk
        End Get
        Set
            If (Me._Shny_hnbi15_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_hnbi15_kngk = value
                Me.SendPropertyChanged("Shny_hnbi15_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of the Shny block. The Ztshny block follows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kj_jgyshh15_kngk", Storage:="_Shny_kj_jgyshh15_kngk", DbType:="Money")>  _
    Public Property Shny_kj_jgyshh15_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kj_jgyshh15_kngk
        End Get
        Set
            If (Me._Shny_kj_jgyshh15_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kj_jgyshh15_kngk = value
                Me.SendPropertyChanged("Shny_kj_jgyshh15_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The three Ztshny name columns allow up to 18 characters each. Longer input is accepted by
    ''' the setter and rejected at SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn1_mei", Storage:="_Ztshny_kbn1_mei", DbType:="NVarChar(18)")>  _
    Public Property Ztshny_kbn1_mei() As String
        Get
            ' Returns the stored name. These names may be up to eighteen characters, wider than
            ' any Shny name.
            Return Me._Ztshny_kbn1_mei
        End Get
        Set
            ' Worked case: an 18-character name replaced by a 19-character one differs, so the
            ' change is recorded. The setter never checks length.
            If ((String.Equals(Me._Ztshny_kbn1_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn1_mei = value
                Me.SendPropertyChanged("Ztshny_kbn1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column with default update checking, paired by position with Ztshny_kbn1_mei.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn1_kngk", Storage:="_Ztshny_kbn1_kngk", DbType:="Money")>  _
    Public Property Ztshny_kbn1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztshny_kbn1_kngk
        End Get
        Set
            ' Worked case: stored 500, new 500.00 are equal as Decimal values, so no event. Stored
            ' 500, new 499 fires both.
            If (Me._Ztshny_kbn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn1_kngk = value
                Me.SendPropertyChanged("Ztshny_kbn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second Ztshny name, the same NVarChar(18) mapping as the first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn2_mei", Storage:="_Ztshny_kbn2_mei", DbType:="NVarChar(18)")>  _
    Public Property Ztshny_kbn2_mei() As String
        Get
            Return Me._Ztshny_kbn2_mei
        End Get
        Set
            If ((String.Equals(Me._Ztshny_kbn2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn2_mei = value
                Me.SendPropertyChanged("Ztshny_kbn2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second Ztshny amount, Money, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn2_kngk", Storage:="_Ztshny_kbn2_kngk", DbType:="Money")>  _
    Public Property Ztshny_kbn2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztshny_kbn2_kngk
        End Get
        Set
            If (Me._Ztshny_kbn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn2_kngk = value
                Me.SendPropertyChanged("Ztshny_kbn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third and last Ztshny name. No fourth Ztshny member exists.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn3_mei", Storage:="_Ztshny_kbn3_mei", DbType:="NVarChar(18)")>  _
    Public Property Ztshny_kbn3_mei() As String
        Get
            Return Me._Ztshny_kbn3_mei
        End Get
        Set
            If ((String.Equals(Me._Ztshny_kbn3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn3_mei = value
                Me.SendPropertyChanged("Ztshny_kbn3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third and last Ztshny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztshny_kbn3_kngk", Storage:="_Ztshny_kbn3_kngk", DbType:="Money")>  _
    Public Property Ztshny_kbn3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztshny_kbn3_kngk
        End Get
        Set
            If (Me._Ztshny_kbn3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztshny_kbn3_kngk = value
                Me.SendPropertyChanged("Ztshny_kbn3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Nsigi name columns allow ten characters, fewer than the 18 of the Ztshny and Ytnn names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kbn1_mei", Storage:="_Nsigi_kbn1_mei", DbType:="NVarChar(10)")>  _
    Public Property Nsigi_kbn1_mei() As String
        Get
            ' Returns the Nsigi row 1 name. Nsigi names share the ten-character width of most Shny
            ' names.
            Return Me._Nsigi_kbn1_mei
        End Get
        Set
            ' Same ordinal, null-safe string test as every name setter in this class.
            If ((String.Equals(Me._Nsigi_kbn1_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Nsigi_kbn1_mei = value
                Me.SendPropertyChanged("Nsigi_kbn1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable like the Shny counts. NULL and 0 are stored as different values, and the setter
    ''' counts a move between them as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh1_su", Storage:="_Nsigi_ksh_tnorsh1_su", DbType:="Int")>  _
    Public Property Nsigi_ksh_tnorsh1_su() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing or an Integer. Nsigi counts keep the full Int range.
            Return Me._Nsigi_ksh_tnorsh1_su
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh1_su = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column, separate from the Shny ksh_tnorsh amounts that use the same wording.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh1_kngk", Storage:="_Nsigi_ksh_tnorsh1_kngk", DbType:="Money")>  _
    Public Property Nsigi_ksh_tnorsh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_ksh_tnorsh1_kngk
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh1_kngk = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 1's kmt_tnorsh count, an Int column with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh1_su", Storage:="_Nsigi_kmt_tnorsh1_su", DbType:="Int")>  _
    Public Property Nsigi_kmt_tnorsh1_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_kmt_tnorsh1_su
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh1_su = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 1's kmt_tnorsh amount, the last of the row's five members.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh1_kngk", Storage:="_Nsigi_kmt_tnorsh1_kngk", DbType:="Money")>  _
    Public Property Nsigi_kmt_tnorsh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_kmt_tnorsh1_kngk
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh1_kngk = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 2's name, NVarChar(10).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kbn2_mei", Storage:="_Nsigi_kbn2_mei", DbType:="NVarChar(10)")>  _
    Public Property Nsigi_kbn2_mei() As String
        Get
            Return Me._Nsigi_kbn2_mei
        End Get
        Set
            If ((String.Equals(Me._Nsigi_kbn2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Nsigi_kbn2_mei = value
                Me.SendPropertyChanged("Nsigi_kbn2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 2's ksh_tnorsh count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh2_su", Storage:="_Nsigi_ksh_tnorsh2_su", DbType:="Int")>  _
    Public Property Nsigi_ksh_tnorsh2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_ksh_tnorsh2_su
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh2_su = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 2's ksh_tnorsh amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh2_kngk", Storage:="_Nsigi_ksh_tnorsh2_kngk", DbType:="Money")>  _
    Public Property Nsigi_ksh_tnorsh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_ksh_tnorsh2_kngk
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh2_kngk = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 2's kmt_tnorsh count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh2_su", Storage:="_Nsigi_kmt_tnorsh2_su", DbType:="Int")>  _
    Public Property Nsigi_kmt_tnorsh2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_kmt_tnorsh2_su
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh2_su = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ends Nsigi row 2, the tenth Nsigi member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh2_kngk", Storage:="_Nsigi_kmt_tnorsh2_kngk", DbType:="Money")>  _
    Public Property Nsigi_kmt_tnorsh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_kmt_tnorsh2_kngk
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh2_kngk = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 3's name, NVarChar(10).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kbn3_mei", Storage:="_Nsigi_kbn3_mei", DbType:="NVarChar(10)")>  _
    Public Property Nsigi_kbn3_mei() As String
        Get
            Return Me._Nsigi_kbn3_mei
        End Get
        Set
            If ((String.Equals(Me._Nsigi_kbn3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Nsigi_kbn3_mei = value
                Me.SendPropertyChanged("Nsigi_kbn3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 3's ksh_tnorsh count, Int.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh3_su", Storage:="_Nsigi_ksh_tnorsh3_su", DbType:="Int")>  _
    Public Property Nsigi_ksh_tnorsh3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_ksh_tnorsh3_su
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh3_su = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 3's ksh_tnorsh amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh3_kngk", Storage:="_Nsigi_ksh_tnorsh3_kngk", DbType:="Money")>  _
    Public Property Nsigi_ksh_tnorsh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_ksh_tnorsh3_kngk
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh3_kngk = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 3's kmt_tnorsh count, Int.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh3_su", Storage:="_Nsigi_kmt_tnorsh3_su", DbType:="Int")>  _
    Public Property Nsigi_kmt_tnorsh3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_kmt_tnorsh3_su
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh3_su = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ends Nsigi row 3.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh3_kngk", Storage:="_Nsigi_kmt_tnorsh3_kngk", DbType:="Money")>  _
    Public Property Nsigi_kmt_tnorsh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_kmt_tnorsh3_kngk
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh3_kngk = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 4's name, the last Nsigi name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kbn4_mei", Storage:="_Nsigi_kbn4_mei", DbType:="NVarChar(10)")>  _
    Public Property Nsigi_kbn4_mei() As String
        Get
            Return Me._Nsigi_kbn4_mei
        End Get
        Set
            If ((String.Equals(Me._Nsigi_kbn4_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Nsigi_kbn4_mei = value
                Me.SendPropertyChanged("Nsigi_kbn4_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 4's ksh_tnorsh count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh4_su", Storage:="_Nsigi_ksh_tnorsh4_su", DbType:="Int")>  _
    Public Property Nsigi_ksh_tnorsh4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_ksh_tnorsh4_su
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh4_su = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 4's ksh_tnorsh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_ksh_tnorsh4_kngk", Storage:="_Nsigi_ksh_tnorsh4_kngk", DbType:="Money")>  _
    Public Property Nsigi_ksh_tnorsh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_ksh_tnorsh4_kngk
        End Get
        Set
            If (Me._Nsigi_ksh_tnorsh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_ksh_tnorsh4_kngk = value
                Me.SendPropertyChanged("Nsigi_ksh_tnorsh4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsigi row 4's kmt_tnorsh count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh4_su", Storage:="_Nsigi_kmt_tnorsh4_su", DbType:="Int")>  _
    Public Property Nsigi_kmt_tnorsh4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Nsigi_kmt_tnorsh4_su
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh4_su = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last Nsigi member, the twentieth: four rows of five.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsigi_kmt_tnorsh4_kngk", Storage:="_Nsigi_kmt_tnorsh4_kngk", DbType:="Money")>  _
    Public Property Nsigi_kmt_tnorsh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsigi_kmt_tnorsh4_kngk
        End Get
        Set
            If (Me._Nsigi_kmt_tnorsh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsigi_kmt_tnorsh4_kngk = value
                Me.SendPropertyChanged("Nsigi_kmt_tnorsh4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Ytnn_shme1_mei to 4 name columns are NVarChar(18), longer than the ten-character
    ''' Snjkyr_shme columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_shme1_mei", Storage:="_Ytnn_shme1_mei", DbType:="NVarChar(18)")>  _
    Public Property Ytnn_shme1_mei() As String
        Get
            ' Returns the Ytnn row 1 name as stored.
            Return Me._Ytnn_shme1_mei
        End Get
        Set
            ' Worked case: stored Nothing, new "". The values differ, so an empty string is saved
            ' instead of NULL.
            If ((String.Equals(Me._Ytnn_shme1_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ytnn_shme1_mei = value
                Me.SendPropertyChanged("Ytnn_shme1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 1's only count, an Int column with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_ni1_su", Storage:="_Ytnn_ni1_su", DbType:="Int")>  _
    Public Property Ytnn_ni1_su() As System.Nullable(Of Integer)
        Get
            Return Me._Ytnn_ni1_su
        End Get
        Set
            If (Me._Ytnn_ni1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_ni1_su = value
                Me.SendPropertyChanged("Ytnn_ni1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money, so only four decimal places are kept for Ytnn_chngn1_kngk and the other Ytnn amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_chngn1_kngk", Storage:="_Ytnn_chngn1_kngk", DbType:="Money")>  _
    Public Property Ytnn_chngn1_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns row 1's chngn amount. Nothing here links it to the Gk Ytnn totals.
            Return Me._Ytnn_chngn1_kngk
        End Get
        Set
            ' Decimal comparison. An unchanged figure fires nothing.
            If (Me._Ytnn_chngn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_chngn1_kngk = value
                Me.SendPropertyChanged("Ytnn_chngn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 1's gnbts amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnbts1_kngk", Storage:="_Ytnn_gnbts1_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnbts1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnbts1_kngk
        End Get
        Set
            If (Me._Ytnn_gnbts1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnbts1_kngk = value
                Me.SendPropertyChanged("Ytnn_gnbts1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 1's gnsn amount, the last of the row's five members.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnsn1_kngk", Storage:="_Ytnn_gnsn1_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnsn1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnsn1_kngk
        End Get
        Set
            If (Me._Ytnn_gnsn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnsn1_kngk = value
                Me.SendPropertyChanged("Ytnn_gnsn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 2's name, NVarChar(18).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_shme2_mei", Storage:="_Ytnn_shme2_mei", DbType:="NVarChar(18)")>  _
    Public Property Ytnn_shme2_mei() As String
        Get
            Return Me._Ytnn_shme2_mei
        End Get
        Set
            If ((String.Equals(Me._Ytnn_shme2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ytnn_shme2_mei = value
                Me.SendPropertyChanged("Ytnn_shme2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 2's count, Int.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_ni2_su", Storage:="_Ytnn_ni2_su", DbType:="Int")>  _
    Public Property Ytnn_ni2_su() As System.Nullable(Of Integer)
        Get
            Return Me._Ytnn_ni2_su
        End Get
        Set
            If (Me._Ytnn_ni2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_ni2_su = value
                Me.SendPropertyChanged("Ytnn_ni2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 2's chngn amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_chngn2_kngk", Storage:="_Ytnn_chngn2_kngk", DbType:="Money")>  _
    Public Property Ytnn_chngn2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_chngn2_kngk
        End Get
        Set
            If (Me._Ytnn_chngn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_chngn2_kngk = value
                Me.SendPropertyChanged("Ytnn_chngn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 2's gnbts amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnbts2_kngk", Storage:="_Ytnn_gnbts2_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnbts2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnbts2_kngk
        End Get
        Set
            If (Me._Ytnn_gnbts2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnbts2_kngk = value
                Me.SendPropertyChanged("Ytnn_gnbts2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ends Ytnn row 2.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnsn2_kngk", Storage:="_Ytnn_gnsn2_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnsn2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnsn2_kngk
        End Get
        Set
            If (Me._Ytnn_gnsn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnsn2_kngk = value
                Me.SendPropertyChanged("Ytnn_gnsn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 3's name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_shme3_mei", Storage:="_Ytnn_shme3_mei", DbType:="NVarChar(18)")>  _
    Public Property Ytnn_shme3_mei() As String
        Get
            Return Me._Ytnn_shme3_mei
        End Get
        Set
            If ((String.Equals(Me._Ytnn_shme3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ytnn_shme3_mei = value
                Me.SendPropertyChanged("Ytnn_shme3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 3's count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_ni3_su", Storage:="_Ytnn_ni3_su", DbType:="Int")>  _
    Public Property Ytnn_ni3_su() As System.Nullable(Of Integer)
        Get
            Return Me._Ytnn_ni3_su
        End Get
        Set
            If (Me._Ytnn_ni3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_ni3_su = value
                Me.SendPropertyChanged("Ytnn_ni3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 3's chngn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_chngn3_kngk", Storage:="_Ytnn_chngn3_kngk", DbType:="Money")>  _
    Public Property Ytnn_chngn3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_chngn3_kngk
        End Get
        Set
            If (Me._Ytnn_chngn3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_chngn3_kngk = value
                Me.SendPropertyChanged("Ytnn_chngn3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 3's gnbts amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnbts3_kngk", Storage:="_Ytnn_gnbts3_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnbts3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnbts3_kngk
        End Get
        Set
            If (Me._Ytnn_gnbts3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnbts3_kngk = value
                Me.SendPropertyChanged("Ytnn_gnbts3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ends Ytnn row 3.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnsn3_kngk", Storage:="_Ytnn_gnsn3_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnsn3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnsn3_kngk
        End Get
        Set
            If (Me._Ytnn_gnsn3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnsn3_kngk = value
                Me.SendPropertyChanged("Ytnn_gnsn3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 4's name, the last Ytnn name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_shme4_mei", Storage:="_Ytnn_shme4_mei", DbType:="NVarChar(18)")>  _
    Public Property Ytnn_shme4_mei() As String
        Get
            Return Me._Ytnn_shme4_mei
        End Get
        Set
            If ((String.Equals(Me._Ytnn_shme4_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Ytnn_shme4_mei = value
                Me.SendPropertyChanged("Ytnn_shme4_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 4's count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_ni4_su", Storage:="_Ytnn_ni4_su", DbType:="Int")>  _
    Public Property Ytnn_ni4_su() As System.Nullable(Of Integer)
        Get
            Return Me._Ytnn_ni4_su
        End Get
        Set
            If (Me._Ytnn_ni4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_ni4_su = value
                Me.SendPropertyChanged("Ytnn_ni4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 4's chngn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_chngn4_kngk", Storage:="_Ytnn_chngn4_kngk", DbType:="Money")>  _
    Public Property Ytnn_chngn4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_chngn4_kngk
        End Get
        Set
            If (Me._Ytnn_chngn4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_chngn4_kngk = value
                Me.SendPropertyChanged("Ytnn_chngn4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ytnn row 4's gnbts amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnbts4_kngk", Storage:="_Ytnn_gnbts4_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnbts4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnbts4_kngk
        End Get
        Set
            If (Me._Ytnn_gnbts4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnbts4_kngk = value
                Me.SendPropertyChanged("Ytnn_gnbts4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last Ytnn member, the twentieth: four rows of five.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ytnn_gnsn4_kngk", Storage:="_Ytnn_gnsn4_kngk", DbType:="Money")>  _
    Public Property Ytnn_gnsn4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytnn_gnsn4_kngk
        End Get
        Set
            If (Me._Ytnn_gnsn4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ytnn_gnsn4_kngk = value
                Me.SendPropertyChanged("Ytnn_gnsn4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr_shme1_mei to 4 allow ten characters each. Values copied here from an 18-character
    ''' Ytnn_shme column can exceed that.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shme1_mei", Storage:="_Snjkyr_shme1_mei", DbType:="NVarChar(10)")>  _
    Public Property Snjkyr_shme1_mei() As String
        Get
            ' Returns the Snjkyr row 1 name as stored, with no padding.
            Return Me._Snjkyr_shme1_mei
        End Get
        Set
            ' Worked case: stored "ABCDEFGHIJ" (ten characters), new "ABCDEFGHIJK" (eleven). They
            ' differ, so the change is recorded without a width check.
            If ((String.Equals(Me._Snjkyr_shme1_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shme1_mei = value
                Me.SendPropertyChanged("Snjkyr_shme1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(2) keeps at most two characters. A third character makes the whole submit fail, not
    ''' just this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_zkgr1_mei", Storage:="_Snjkyr_zkgr1_mei", DbType:="NVarChar(2)")>  _
    Public Property Snjkyr_zkgr1_mei() As String
        Get
            ' A two-character NVarChar value comes back as stored, unpadded, unlike the NChar(2)
            ' key.
            Return Me._Snjkyr_zkgr1_mei
        End Get
        Set
            ' Two UTF-16 units is the full width, so a single character outside the Basic
            ' Multilingual Plane already fills it.
            If ((String.Equals(Me._Snjkyr_zkgr1_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_zkgr1_mei = value
                Me.SendPropertyChanged("Snjkyr_zkgr1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, range 0 to 255 with no negatives. Assigning 256 or -1 from an Integer
    ''' throws OverflowException in the VB conversion before this setter runs, so the database never
    ''' sees it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_nnr1_su", Storage:="_Snjkyr_nnr1_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_nnr1_su() As System.Nullable(Of Byte)
        Get
            ' CByte(300) throws OverflowException in the caller, so this field only ever holds
            ' Nothing or a value from 0 to 255.
            Return Me._Snjkyr_nnr1_su
        End Get
        Set
            ' Worked case: stored 40, new 41. Equals compares the boxed Byte values, finds them
            ' unequal, and the events fire.
            If (Me._Snjkyr_nnr1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_nnr1_su = value
                Me.SendPropertyChanged("Snjkyr_nnr1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same 0 to 255 range as Snjkyr_nnr1_su. Any value that can exceed 255 must be checked before
    ''' it is assigned here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_juj_tsk1_su", Storage:="_Snjkyr_juj_tsk1_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_juj_tsk1_su() As System.Nullable(Of Byte)
        Get
            ' Returns Nothing or a Byte. Adding two Byte values in Visual Basic yields a Byte, so
            ' 200 + 100 throws before any assignment here.
            Return Me._Snjkyr_juj_tsk1_su
        End Get
        Set
            ' Same Nullable test as the Integer counts. Nothing and 0 differ here too.
            If (Me._Snjkyr_juj_tsk1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_juj_tsk1_su = value
                Me.SendPropertyChanged("Snjkyr_juj_tsk1_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 1's chngn amount, a Money column with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_chngn1_kngk", Storage:="_Snjkyr_chngn1_kngk", DbType:="Money")>  _
    Public Property Snjkyr_chngn1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_chngn1_kngk
        End Get
        Set
            If (Me._Snjkyr_chngn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_chngn1_kngk = value
                Me.SendPropertyChanged("Snjkyr_chngn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money, with the same four-place limit and range as the other amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shoy1_kngk", Storage:="_Snjkyr_shoy1_kngk", DbType:="Money")>  _
    Public Property Snjkyr_shoy1_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the amount as last set or loaded.
            Return Me._Snjkyr_shoy1_kngk
        End Get
        Set
            ' Worked case: stored 300000, new 300000.5. They differ, so both events fire and the
            ' new figure is kept.
            If (Me._Snjkyr_shoy1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shoy1_kngk = value
                Me.SendPropertyChanged("Snjkyr_shoy1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 1's gnsn amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_gnsn1_kngk", Storage:="_Snjkyr_gnsn1_kngk", DbType:="Money")>  _
    Public Property Snjkyr_gnsn1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_gnsn1_kngk
        End Get
        Set
            If (Me._Snjkyr_gnsn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_gnsn1_kngk = value
                Me.SendPropertyChanged("Snjkyr_gnsn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the WHERE clause that LINQ to SQL builds for
    ''' UPDATE and DELETE. No member here is marked IsVersion, and every other column keeps the
    ''' default UpdateCheck.Always. A concurrent edit to any other column between load and
    ''' SubmitChanges therefore raises ChangeConflictException, while a concurrent edit to this
    ''' column alone does not.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_birth_date1", Storage:="_Snjkyr_birth_date1", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Snjkyr_birth_date1() As System.Nullable(Of Date)
        Get
            ' A value loaded from the datetime column comes back with DateTimeKind.Unspecified,
            ' whatever Kind it had when it was set.
            Return Me._Snjkyr_birth_date1
        End Get
        Set
            ' Date.Equals compares ticks and ignores Kind. A UTC and a local value with the same
            ' ticks count as equal, so switching Kind alone raises no event and is not saved.
            If (Me._Snjkyr_birth_date1.Equals(value) = false) Then
                ' Any tick difference reaches this line. Date.Today and Date.Now on the same day
                ' differ because the time part is compared, and the setter does not strip the
                ' time.
                Me.SendPropertyChanging
                ' The column is datetime, which stores time in steps of about three milliseconds.
                ' 12:00:00.001 set here reads back as 12:00:00.000 after a save and reload.
                Me._Snjkyr_birth_date1 = value
                ' Raised for the date only. The other seven members of Snjkyr row 1 are
                ' unaffected.
                Me.SendPropertyChanged("Snjkyr_birth_date1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's name, NVarChar(10).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shme2_mei", Storage:="_Snjkyr_shme2_mei", DbType:="NVarChar(10)")>  _
    Public Property Snjkyr_shme2_mei() As String
        Get
            Return Me._Snjkyr_shme2_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_shme2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shme2_mei = value
                Me.SendPropertyChanged("Snjkyr_shme2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's two-character text column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_zkgr2_mei", Storage:="_Snjkyr_zkgr2_mei", DbType:="NVarChar(2)")>  _
    Public Property Snjkyr_zkgr2_mei() As String
        Get
            Return Me._Snjkyr_zkgr2_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_zkgr2_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_zkgr2_mei = value
                Me.SendPropertyChanged("Snjkyr_zkgr2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's first TinyInt count, holding 0 to 255 or Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_nnr2_su", Storage:="_Snjkyr_nnr2_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_nnr2_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_nnr2_su
        End Get
        Set
            If (Me._Snjkyr_nnr2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_nnr2_su = value
                Me.SendPropertyChanged("Snjkyr_nnr2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's second TinyInt count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_juj_tsk2_su", Storage:="_Snjkyr_juj_tsk2_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_juj_tsk2_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_juj_tsk2_su
        End Get
        Set
            If (Me._Snjkyr_juj_tsk2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_juj_tsk2_su = value
                Me.SendPropertyChanged("Snjkyr_juj_tsk2_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's chngn amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_chngn2_kngk", Storage:="_Snjkyr_chngn2_kngk", DbType:="Money")>  _
    Public Property Snjkyr_chngn2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_chngn2_kngk
        End Get
        Set
            If (Me._Snjkyr_chngn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_chngn2_kngk = value
                Me.SendPropertyChanged("Snjkyr_chngn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's shoy amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shoy2_kngk", Storage:="_Snjkyr_shoy2_kngk", DbType:="Money")>  _
    Public Property Snjkyr_shoy2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_shoy2_kngk
        End Get
        Set
            If (Me._Snjkyr_shoy2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shoy2_kngk = value
                Me.SendPropertyChanged("Snjkyr_shoy2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 2's gnsn amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_gnsn2_kngk", Storage:="_Snjkyr_gnsn2_kngk", DbType:="Money")>  _
    Public Property Snjkyr_gnsn2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_gnsn2_kngk
        End Get
        Set
            If (Me._Snjkyr_gnsn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_gnsn2_kngk = value
                Me.SendPropertyChanged("Snjkyr_gnsn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like Snjkyr_birth_date1, this column is outside the conflict check and limited to the
    ''' datetime range starting 1753-01-01.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_birth_date2", Storage:="_Snjkyr_birth_date2", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Snjkyr_birth_date2() As System.Nullable(Of Date)
        Get
            ' Returns Nothing or the date as stored, including any time part.
            Return Me._Snjkyr_birth_date2
        End Get
        Set
            ' Nullable(Of Date).Equals treats an unset value and a set date as different, so
            ' clearing the date is a change.
            If (Me._Snjkyr_birth_date2.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_birth_date2 = value
                Me.SendPropertyChanged("Snjkyr_birth_date2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shme3_mei", Storage:="_Snjkyr_shme3_mei", DbType:="NVarChar(10)")>  _
    Public Property Snjkyr_shme3_mei() As String
        Get
            Return Me._Snjkyr_shme3_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_shme3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shme3_mei = value
                Me.SendPropertyChanged("Snjkyr_shme3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's two-character text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_zkgr3_mei", Storage:="_Snjkyr_zkgr3_mei", DbType:="NVarChar(2)")>  _
    Public Property Snjkyr_zkgr3_mei() As String
        Get
            Return Me._Snjkyr_zkgr3_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_zkgr3_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_zkgr3_mei = value
                Me.SendPropertyChanged("Snjkyr_zkgr3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's first TinyInt count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_nnr3_su", Storage:="_Snjkyr_nnr3_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_nnr3_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_nnr3_su
        End Get
        Set
            If (Me._Snjkyr_nnr3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_nnr3_su = value
                Me.SendPropertyChanged("Snjkyr_nnr3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's second TinyInt count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_juj_tsk3_su", Storage:="_Snjkyr_juj_tsk3_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_juj_tsk3_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_juj_tsk3_su
        End Get
        Set
            If (Me._Snjkyr_juj_tsk3_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_juj_tsk3_su = value
                Me.SendPropertyChanged("Snjkyr_juj_tsk3_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's chngn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_chngn3_kngk", Storage:="_Snjkyr_chngn3_kngk", DbType:="Money")>  _
    Public Property Snjkyr_chngn3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_chngn3_kngk
        End Get
        Set
            If (Me._Snjkyr_chngn3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_chngn3_kngk = value
                Me.SendPropertyChanged("Snjkyr_chngn3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's shoy amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shoy3_kngk", Storage:="_Snjkyr_shoy3_kngk", DbType:="Money")>  _
    Public Property Snjkyr_shoy3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_shoy3_kngk
        End Get
        Set
            If (Me._Snjkyr_shoy3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shoy3_kngk = value
                Me.SendPropertyChanged("Snjkyr_shoy3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 3's gnsn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_gnsn3_kngk", Storage:="_Snjkyr_gnsn3_kngk", DbType:="Money")>  _
    Public Property Snjkyr_gnsn3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_gnsn3_kngk
        End Get
        Set
            If (Me._Snjkyr_gnsn3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_gnsn3_kngk = value
                Me.SendPropertyChanged("Snjkyr_gnsn3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same rules as Snjkyr_birth_date1: excluded from the conflict check, and New Date() fails at
    ''' SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_birth_date3", Storage:="_Snjkyr_birth_date3", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Snjkyr_birth_date3() As System.Nullable(Of Date)
        Get
            ' Returns the stored date. Reading never changes Kind or time.
            Return Me._Snjkyr_birth_date3
        End Get
        Set
            ' Worked case: two dates one second apart differ, so the later one is recorded.
            If (Me._Snjkyr_birth_date3.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_birth_date3 = value
                Me.SendPropertyChanged("Snjkyr_birth_date3")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's name, the last Snjkyr name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shme4_mei", Storage:="_Snjkyr_shme4_mei", DbType:="NVarChar(10)")>  _
    Public Property Snjkyr_shme4_mei() As String
        Get
            Return Me._Snjkyr_shme4_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_shme4_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shme4_mei = value
                Me.SendPropertyChanged("Snjkyr_shme4_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's two-character text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_zkgr4_mei", Storage:="_Snjkyr_zkgr4_mei", DbType:="NVarChar(2)")>  _
    Public Property Snjkyr_zkgr4_mei() As String
        Get
            Return Me._Snjkyr_zkgr4_mei
        End Get
        Set
            If ((String.Equals(Me._Snjkyr_zkgr4_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Snjkyr_zkgr4_mei = value
                Me.SendPropertyChanged("Snjkyr_zkgr4_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's first TinyInt count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_nnr4_su", Storage:="_Snjkyr_nnr4_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_nnr4_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_nnr4_su
        End Get
        Set
            If (Me._Snjkyr_nnr4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_nnr4_su = value
                Me.SendPropertyChanged("Snjkyr_nnr4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's second TinyInt count.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_juj_tsk4_su", Storage:="_Snjkyr_juj_tsk4_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_juj_tsk4_su() As System.Nullable(Of Byte)
        Get
            Return Me._Snjkyr_juj_tsk4_su
        End Get
        Set
            If (Me._Snjkyr_juj_tsk4_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_juj_tsk4_su = value
                Me.SendPropertyChanged("Snjkyr_juj_tsk4_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's chngn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_chngn4_kngk", Storage:="_Snjkyr_chngn4_kngk", DbType:="Money")>  _
    Public Property Snjkyr_chngn4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_chngn4_kngk
        End Get
        Set
            If (Me._Snjkyr_chngn4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_chngn4_kngk = value
                Me.SendPropertyChanged("Snjkyr_chngn4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's shoy amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shoy4_kngk", Storage:="_Snjkyr_shoy4_kngk", DbType:="Money")>  _
    Public Property Snjkyr_shoy4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_shoy4_kngk
        End Get
        Set
            If (Me._Snjkyr_shoy4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shoy4_kngk = value
                Me.SendPropertyChanged("Snjkyr_shoy4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Snjkyr row 4's gnsn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_gnsn4_kngk", Storage:="_Snjkyr_gnsn4_kngk", DbType:="Money")>  _
    Public Property Snjkyr_gnsn4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_gnsn4_kngk
        End Get
        Set
            If (Me._Snjkyr_gnsn4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_gnsn4_kngk = value
                Me.SendPropertyChanged("Snjkyr_gnsn4_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same rules as Snjkyr_birth_date1: excluded from the conflict check, and limited to the
    ''' datetime range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_birth_date4", Storage:="_Snjkyr_birth_date4", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Snjkyr_birth_date4() As System.Nullable(Of Date)
        Get
            ' Returns the last Snjkyr birth date.
            Return Me._Snjkyr_birth_date4
        End Get
        Set
            ' The same Date test as the other three birth dates.
            If (Me._Snjkyr_birth_date4.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_birth_date4 = value
                Me.SendPropertyChanged("Snjkyr_birth_date4")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int, unlike the Money amounts around it. Assigning a Decimal here needs an explicit
    ''' conversion, and a fractional part is lost.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsbtk_sktsk_mnsk_su", Storage:="_Nsbtk_sktsk_mnsk_su", DbType:="Int")>  _
    Public Property Nsbtk_sktsk_mnsk_su() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing or an Integer. This is the only Nsbtk count.
            Return Me._Nsbtk_sktsk_mnsk_su
        End Get
        Set
            ' Worked case: stored 7, new 7 fires nothing; stored 7, new 8 fires both events.
            If (Me._Nsbtk_sktsk_mnsk_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsbtk_sktsk_mnsk_su = value
                Me.SendPropertyChanged("Nsbtk_sktsk_mnsk_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money, with the same range and four-place limit as the per-row amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsbtk_ksh_tnorsh_kngk", Storage:="_Nsbtk_ksh_tnorsh_kngk", DbType:="Money")>  _
    Public Property Nsbtk_ksh_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the Nsbtk ksh_tnorsh amount as stored.
            Return Me._Nsbtk_ksh_tnorsh_kngk
        End Get
        Set
            ' Decimal equality. A changed figure of any size is recorded.
            If (Me._Nsbtk_ksh_tnorsh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsbtk_ksh_tnorsh_kngk = value
                Me.SendPropertyChanged("Nsbtk_ksh_tnorsh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsbtk hnbi amount, Money, default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsbtk_hnbi_kngk", Storage:="_Nsbtk_hnbi_kngk", DbType:="Money")>  _
    Public Property Nsbtk_hnbi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsbtk_hnbi_kngk
        End Get
        Set
            If (Me._Nsbtk_hnbi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsbtk_hnbi_kngk = value
                Me.SendPropertyChanged("Nsbtk_hnbi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsbtk kjshh amount, Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsbtk_kjshh_kngk", Storage:="_Nsbtk_kjshh_kngk", DbType:="Money")>  _
    Public Property Nsbtk_kjshh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsbtk_kjshh_kngk
        End Get
        Set
            If (Me._Nsbtk_kjshh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsbtk_kjshh_kngk = value
                Me.SendPropertyChanged("Nsbtk_kjshh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nsbtk kmt_tnorsh amount, the last Nsbtk member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nsbtk_kmt_tnorsh_kngk", Storage:="_Nsbtk_kmt_tnorsh_kngk", DbType:="Money")>  _
    Public Property Nsbtk_kmt_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nsbtk_kmt_tnorsh_kngk
        End Get
        Set
            If (Me._Nsbtk_kmt_tnorsh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nsbtk_kmt_tnorsh_kngk = value
                Me.SendPropertyChanged("Nsbtk_kmt_tnorsh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk_hnbi_kngk is stored as entered. Changing any Shny hnbi amount leaves this value as it was
    ''' unless a caller sets it again.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_hnbi_kngk", Storage:="_Gk_hnbi_kngk", DbType:="Money")>  _
    Public Property Gk_hnbi_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the stored figure, or Nothing if none was set or loaded.
            Return Me._Gk_hnbi_kngk
        End Get
        Set
            ' Worked case: stored Nothing, new 0. Equals is False, so zero replaces NULL.
            If (Me._Gk_hnbi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_hnbi_kngk = value
                Me.SendPropertyChanged("Gk_hnbi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for a Gk amount with default update checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjshh_kngk", Storage:="_Gk_kjshh_kngk", DbType:="Money")>  _
    Public Property Gk_kjshh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_kjshh_kngk
        End Get
        Set
            If (Me._Gk_kjshh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_kjshh_kngk = value
                Me.SendPropertyChanged("Gk_kjshh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk ztsshyn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ztsshyn_kngk", Storage:="_Gk_ztsshyn_kngk", DbType:="Money")>  _
    Public Property Gk_ztsshyn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ztsshyn_kngk
        End Get
        Set
            If (Me._Gk_ztsshyn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ztsshyn_kngk = value
                Me.SendPropertyChanged("Gk_ztsshyn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk ksh_tnorsh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ksh_tnorsh_kngk", Storage:="_Gk_ksh_tnorsh_kngk", DbType:="Money")>  _
    Public Property Gk_ksh_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ksh_tnorsh_kngk
        End Get
        Set
            If (Me._Gk_ksh_tnorsh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ksh_tnorsh_kngk = value
                Me.SendPropertyChanged("Gk_ksh_tnorsh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk kmt_tnorsh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kmt_tnorsh_kngk", Storage:="_Gk_kmt_tnorsh_kngk", DbType:="Money")>  _
    Public Property Gk_kmt_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_kmt_tnorsh_kngk
        End Get
        Set
            If (Me._Gk_kmt_tnorsh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_kmt_tnorsh_kngk = value
                Me.SendPropertyChanged("Gk_kmt_tnorsh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of the three numbered Gk Ytnn amounts, while the Ytnn block itself has four rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn1_shky_kngk", Storage:="_Gk_ytnn1_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn1_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn1_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn1_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn1_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn1_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second numbered Gk Ytnn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn2_shky_kngk", Storage:="_Gk_ytnn2_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn2_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn2_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn2_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn2_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn2_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third numbered Gk Ytnn amount. No Gk member numbered 4 exists for Ytnn.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn3_shky_kngk", Storage:="_Gk_ytnn3_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn3_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn3_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn3_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn3_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn3_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk Ytnn amount without a row number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_othe_shky_kngk", Storage:="_Gk_ytnn_othe_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn_othe_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn_othe_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn_othe_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_othe_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn_othe_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk_ytnn_ni_su is Int, while Ytnn_ni1_su to 4 are also Int. A value copied between them keeps
    ''' the full Integer range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_ni_su", Storage:="_Gk_ytnn_ni_su", DbType:="Int")>  _
    Public Property Gk_ytnn_ni_su() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing or an Integer.
            Return Me._Gk_ytnn_ni_su
        End Get
        Set
            ' Worked case: stored 10, new 11. Equals is False, so the new count is kept.
            If (Me._Gk_ytnn_ni_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_ni_su = value
                Me.SendPropertyChanged("Gk_ytnn_ni_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Ytnn gnkn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_gnkn_shky_kngk", Storage:="_Gk_ytnn_gnkn_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn_gnkn_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn_gnkn_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn_gnkn_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_gnkn_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn_gnkn_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Ytnn gnbts amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_gnbts_shky_kngk", Storage:="_Gk_ytnn_gnbts_shky_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn_gnbts_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn_gnbts_shky_kngk
        End Get
        Set
            If (Me._Gk_ytnn_gnbts_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_gnbts_shky_kngk = value
                Me.SendPropertyChanged("Gk_ytnn_gnbts_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk_ytnn_gk_kngk is stored as entered. Changing any Ytnn amount leaves this value as it was
    ''' unless a caller sets it again.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_gk_kngk", Storage:="_Gk_ytnn_gk_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn_gk_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the stored figure, which is not recomputed from the Ytnn rows.
            Return Me._Gk_ytnn_gk_kngk
        End Get
        Set
            ' Same Decimal test as every amount in the class.
            If (Me._Gk_ytnn_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_gk_kngk = value
                Me.SendPropertyChanged("Gk_ytnn_gk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Ytnn gnsn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ytnn_gnsn_kngk", Storage:="_Gk_ytnn_gnsn_kngk", DbType:="Money")>  _
    Public Property Gk_ytnn_gnsn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_ytnn_gnsn_kngk
        End Get
        Set
            If (Me._Gk_ytnn_gnsn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_ytnn_gnsn_kngk = value
                Me.SendPropertyChanged("Gk_ytnn_gnsn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of four Gk Snjkyr amounts, one per Snjkyr row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr1_shky_kngk", Storage:="_Gk_snjkyr1_shky_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr1_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr1_shky_kngk
        End Get
        Set
            If (Me._Gk_snjkyr1_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr1_shky_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr1_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column name uses snjkyrh2. Queries written against the table must use this exact name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyrh2_shky_kngk", Storage:="_Gk_snjkyrh2_shky_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyrh2_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyrh2_shky_kngk
        End Get
        Set
            If (Me._Gk_snjkyrh2_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyrh2_shky_kngk = value
                Me.SendPropertyChanged("Gk_snjkyrh2_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third Gk Snjkyr amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr3_shky_kngk", Storage:="_Gk_snjkyr3_shky_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr3_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr3_shky_kngk
        End Get
        Set
            If (Me._Gk_snjkyr3_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr3_shky_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr3_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fourth Gk Snjkyr amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr4_shky_kngk", Storage:="_Gk_snjkyr4_shky_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr4_shky_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr4_shky_kngk
        End Get
        Set
            If (Me._Gk_snjkyr4_shky_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr4_shky_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr4_shky_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike Snjkyr_juj_tsk1_su to 4, which are TinyInt, this column is Int. It accepts values
    ''' above 255, and copying it into one of those four members needs a range check first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr_juj_tsk_su", Storage:="_Gk_snjkyr_juj_tsk_su", DbType:="Int")>  _
    Public Property Gk_snjkyr_juj_tsk_su() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing or an Integer in the full Int range.
            Return Me._Gk_snjkyr_juj_tsk_su
        End Get
        Set
            ' Integer Equals test, the same as the other counts.
            If (Me._Gk_snjkyr_juj_tsk_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr_juj_tsk_su = value
                Me.SendPropertyChanged("Gk_snjkyr_juj_tsk_su")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Snjkyr chngn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr_chngn_kngk", Storage:="_Gk_snjkyr_chngn_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr_chngn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr_chngn_kngk
        End Get
        Set
            If (Me._Gk_snjkyr_chngn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr_chngn_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr_chngn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Snjkyr shoy amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr_shoy_kngk", Storage:="_Gk_snjkyr_shoy_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr_shoy_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr_shoy_kngk
        End Get
        Set
            If (Me._Gk_snjkyr_shoy_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr_shoy_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr_shoy_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk_snjkyr_gk_kngk is stored as entered. Changing any Snjkyr amount leaves this value as it
    ''' was unless a caller sets it again.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr_gk_kngk", Storage:="_Gk_snjkyr_gk_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr_gk_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the stored figure as last set or loaded.
            Return Me._Gk_snjkyr_gk_kngk
        End Get
        Set
            ' Worked case: stored 1000, new 1000.0 are equal, so nothing fires.
            If (Me._Gk_snjkyr_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr_gk_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr_gk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column for the Gk Snjkyr gnsn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjkyr_gnsn_kngk", Storage:="_Gk_snjkyr_gnsn_kngk", DbType:="Money")>  _
    Public Property Gk_snjkyr_gnsn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_snjkyr_gnsn_kngk
        End Get
        Set
            If (Me._Gk_snjkyr_gnsn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjkyr_gnsn_kngk = value
                Me.SendPropertyChanged("Gk_snjkyr_gnsn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Sishksn_date is, like the four Snjkyr birth dates, left out of the conflict check. Another
    ''' user rewriting only this column between load and submit causes no ChangeConflictException,
    ''' and this row's submit overwrites that value without notice.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            ' Returns Nothing until a caller sets it, because no code here fills it on save.
            Return Me._Sishksn_date
        End Get
        Set
            ' Worked case: the same date and time set twice fires once, on the first assignment
            ' that differs.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 40 characters. The setter does not trim, and longer values fail at SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            ' Returns the stored text, up to forty characters.
            Return Me._Sishksnusr_mei
        End Get
        Set
            ' Same ordinal, null-safe string test as the other names. Nothing and "" differ.
            If ((String.Equals(Me._Sishksnusr_mei, value) = false)) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                ' Last PropertyChanged raised by any setter in this class.
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' LINQ to SQL subscribes to this event when an instance is attached to a DataContext. Objects
    ''' created with New and never attached raise it to nobody.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' This event carries the member name, unlike PropertyChanging, so data bindings can refresh
    ''' the single member that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised before every field write so the LINQ to SQL change tracker can copy the row's
    ''' original values while they still hold the old data. For an entity that implements
    ''' INotifyPropertyChanging, the tracker waits for this event before it treats the object as
    ''' modified. An override that skips the event, or raises it after the write, leaves the edit
    ''' unseen or records the new value as the original. SubmitChanges then either writes nothing or
    ''' builds its WHERE clause from the wrong values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is Nothing when no handler is attached, for example on an object
        ' the DataContext is not tracking. In that case a setter just writes the field.
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            ' Every call passes the same empty-name arguments. A listener sees PropertyName = ""
            ' whether the key, a name column or a total is being set.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called once per real change, after the field is written. Setters that receive an equal value
    ''' return before reaching here, so handlers never see no-op sets.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden field Visual Basic generates for the PropertyChanged
        ' event. It is Nothing until the first handler is added.
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            ' A new argument object is built per call because it carries the member name. The null
            ' check on the previous line means no object is allocated when nobody is listening.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
