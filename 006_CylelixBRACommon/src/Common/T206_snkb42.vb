Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common

    ''' <summary>
    ''' 残高表
    ''' </summary>
    <Table>
    Public Class T206_snkb42
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' The Table attribute gives no Name, so LINQ to SQL maps this class to a table named after
        ''' the class, T206_snkb42. Each Column attribute's Storage names the private field behind
        ''' the property. When the data layer loads a row it writes those fields directly, without
        ''' going through the setters, so loading raises no change events. Only assignments made
        ''' through the properties are announced. All setters share this one
        ''' PropertyChangingEventArgs with an empty property name. Its PropertyName is read-only and
        ''' nothing in it varies per call, so one instance saves an allocation on every edit. The
        ''' cost is that a PropertyChanging listener can never tell which member is about to change
        ''' and must treat the whole record as affected.
        ''' </summary>
        Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

#Region "変更通知イベント"

        ''' <summary>
        ''' Implementing INotifyPropertyChanging lets a LINQ to SQL DataContext rely on this event
        ''' to learn that a tracked record is about to be edited, instead of keeping a copy of every
        ''' record it loads. An edit that changes a field without this event firing first may not be
        ''' seen as a modification when changes are submitted. Every setter below therefore raises
        ''' it before assigning, never after.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' Raised after the field already holds the new value, carrying the property's own name. It
        ''' serves bindings and any other listener that needs to know which member changed.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable so a derived class can hook every edit in one place. An override that does
        ''' not call this base method suppresses the changing notification, and the data layer may
        ''' then not treat the record as modified.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()

            ' RaiseEvent does nothing when no handler is attached, so a record created with New
            ' and not attached to any context needs no null check here. Handlers run
            ' synchronously. If one throws, the exception leaves the setter before the assignment,
            ' and the field keeps its old value.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End Sub

        ''' <summary>
        ''' propertyName must be the exact name of the property that changed. The setters pass
        ''' string literals, so renaming a property also means changing the literal in its own
        ''' setter, or listeners will be told about a name that no longer exists. Unlike the
        ''' changing arguments, a fresh PropertyChangedEventArgs is built each time because it
        ''' carries that name.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(propertyName As [String])

            ' Handlers run synchronously on the caller's thread. An exception thrown here leaves
            ' the setter after the field has already been overwritten, so the new value stays in
            ' place even though the assignment appears to fail.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End Sub

#End Region

#Region "プロパティ"

        ''' <summary>会計年度</summary>
        <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nend() As System.Int32
            Get
                ' Returns 0 on a record built with New until the year is set, because Int32 has no
                ' empty state. A record whose key was never filled therefore looks like a record
                ' for year 0 rather than failing. On a loaded record the value is whatever the
                ' loader wrote into the field, not something that passed through the setter below.
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As System.Int32)
                ' First half of the composite primary key; Jgynusi_mei is the second. A new record
                ' starts at 0, so assigning 0 first raises no events. Assigning the value the
                ' field already holds is silent too, so rewriting unchanged data does not mark the
                ' record as edited. Once a DataContext tracks the record, changing either key
                ' member makes SubmitChanges fail, because LINQ to SQL does not allow the identity
                ' of a tracked object to change.
                If Me._Kaik_nend <> value Then
                    ' The order matters. The changing event has to fire while the field still
                    ' holds the old value, so anything that records the original state sees the
                    ' value as it was before this edit.
                    Me.SendPropertyChanging()
                    ' A plain Int32 store with no range check, so 0, a negative number or any
                    ' other year is accepted here, and only the database or calling code can
                    ' refuse it. On a tracked record this changes part of the identity the context
                    ' uses to find the object.
                    Me._Kaik_nend = value
                    ' The literal must stay identical to the property name above.
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Named in the Storage argument above, and LINQ to SQL finds it by that string, so
        ''' renaming the field without editing Storage leaves the mapping without its backing
        ''' member. The declaration order of these fields does not affect the generated SQL, which
        ''' uses the Name argument of each Column. When saving, LINQ to SQL reads this field through
        ''' Storage rather than through the getter, so logic added to the getter would not change
        ''' what is written.
        ''' </summary>
        Private _Kaik_nend As System.Int32

        ''' <summary>事業主コード</summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                ' Returns Nothing on a new record until set. An empty string is a separate value
                ' that is not Nothing: assigning "" gets past any Nothing test a caller makes, and
                ' it would be saved as a zero-length key value.
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' String.Equals(a, b) compares ordinally and case-sensitively, and it accepts
                ' Nothing on either side without throwing. Nothing and an empty string count as
                ' different, so replacing one with the other raises both events. The column is NOT
                ' NULL and part of the key, so a record whose value here is still Nothing cannot
                ' be inserted. Nothing in this class enforces the column's 24-character limit.
                If String.Equals(Me._Jgynusi_mei, value) = False Then
                    ' Also reached when the only difference is case, because the comparison above
                    ' is ordinal. Replacing "ab" with "AB" is announced and marks the record as
                    ' edited, even where a case-insensitive database comparison would treat the
                    ' two as the same key.
                    Me.SendPropertyChanging()
                    ' Stored as given. There is no trimming and no conversion of Nothing to an
                    ' empty string, so whatever text the caller passes becomes this half of the
                    ' key.
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Starts as Nothing. Together with _Kaik_nend it forms the key by which the context
        ''' indexes tracked records, so two records with the same year and the same text here refer
        ''' to the same row.
        ''' </summary>
        Private _Jgynusi_mei As String

        ''' <summary>会計年度ワーク</summary>
        <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)> _
        Public Property Kaik_nend_wrk() As String
            Get
                ' On a record read through a new context the value has two characters, so testing
                ' it with = "1" gives False for the stored "1 "; trim before comparing. Within the
                ' same DataContext, querying the row again returns the object already tracked,
                ' holding whatever was last assigned. The padding therefore appears only through a
                ' fresh context or a Refresh that overwrites current values.
                Return Me._Kaik_nend_wrk
            End Get
            Set(ByVal value As String)
                ' NChar(2) is fixed width and NOT NULL. A shorter value comes back from the
                ' database padded with spaces, so "1" is read as "1 " ("1" followed by one space).
                ' The comparison above is exact, so assigning the unpadded "1" to a loaded record
                ' counts as a change and raises both events even though the stored value would not
                ' differ.
                If String.Equals(Me._Kaik_nend_wrk, value) = False Then
                    Me.SendPropertyChanging()
                    ' Kept exactly as assigned, including its length. A one-character value stays
                    ' one character until the record is read anew, so code that compares values
                    ' before and after a save can see "1" turn into "1 ".
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nothing on a new record. The column is NOT NULL and nothing here supplies a default, so
        ''' inserting a record without setting this fails once the insert reaches the database.
        ''' </summary>
        Private _Kaik_nend_wrk As String

        ''' <summary>作成者表名</summary>
        <Column(Name:="snkksh_mei", Storage:="_Snkksh_mei", DbType:="NChar(2)")> _
        Public Property Snkksh_mei() As String
            Get
                ' Can be Nothing on a loaded record as well as a new one, because this column
                ' allows NULL. Check for Nothing before calling Trim or Length, or a
                ' NullReferenceException follows.
                Return Me._Snkksh_mei
            End Get
            Set(ByVal value As String)
                ' Also NChar(2), but this column allows NULL. Any non-Nothing value is
                ' space-padded to two characters when read back, as with Kaik_nend_wrk.
                If String.Equals(Me._Snkksh_mei, value) = False Then
                    Me.SendPropertyChanging()
                    ' Reached when a value is cleared to Nothing, because Nothing compares as
                    ' different from any text. Clearing therefore raises both events, and the next
                    ' save writes NULL.
                    Me._Snkksh_mei = value
                    Me.SendPropertyChanged("Snkksh_mei")
                End If
            End Set
        End Property
        Private _Snkksh_mei As String

        ''' <summary>整理番号</summary>
        <Column(Name:="seir_no", Storage:="_Seir_no", DbType:="NChar(8)")> _
        Public Property Seir_no() As String
            Get
                ' On a record read anew, Length is 8 whatever was assigned. A saved "12345" comes
                ' back as "12345" followed by three spaces, so its Length is 8, not 5.
                Return Me._Seir_no
            End Get
            Set(ByVal value As String)
                ' NChar(8) pads to eight characters, so "12345" is read back as "12345" followed
                ' by three spaces. Compare trimmed values when matching against input.
                If String.Equals(Me._Seir_no, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Seir_no = value
                    Me.SendPropertyChanged("Seir_no")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nothing until assigned or loaded. Text longer than eight characters can be held here,
        ''' because nothing in the class bounds it.
        ''' </summary>
        Private _Seir_no As String

        ''' <summary>住所区分</summary>
        <Column(Name:="jush_kbn", Storage:="_Jush_kbn", DbType:="TinyInt")> _
        Public Property Jush_kbn() As System.Nullable(Of System.Byte)
            Get
                ' Reading .Value while this holds Nothing throws InvalidOperationException.
                ' GetValueOrDefault returns 0 in that case, which cannot be told apart from a
                ' stored 0, so check HasValue where the difference matters.
                Return Me._Jush_kbn
            End Get
            Set(ByVal value As System.Nullable(Of System.Byte))
                ' Nullable(Of Byte).Equals treats two Nothing values as equal and treats Nothing
                ' as different from 0. Clearing the value, or setting 0 over Nothing, therefore
                ' raises both events. TinyInt holds 0 to 255, the same range as Byte, so any value
                ' the property accepts fits the column.
                If Me._Jush_kbn.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' Only values already typed as Byte reach this point, so nothing above 255 or
                    ' below 0 can arrive here. A checked conversion in the caller, such as
                    ' CByte(256), throws OverflowException before the setter is called.
                    Me._Jush_kbn = value
                    Me.SendPropertyChanged("Jush_kbn")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nothing on a new record, and an insert writes NULL for the column unless it is set.
        ''' </summary>
        Private _Jush_kbn As System.Nullable(Of System.Byte)

        ''' <summary>住所名</summary>
        <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(60)")> _
        Public Property Jush_mei() As String
            Get
                ' Returns the text as last assigned or loaded. An nvarchar column keeps trailing
                ' spaces but adds none, so unlike the NChar fields a saved "abc" comes back as
                ' "abc" with Length 3.
                Return Me._Jush_mei
            End Get
            Set(ByVal value As String)
                ' NVarChar(60). The setter does not check length; the column limit is the only
                ' bound.
                If String.Equals(Me._Jush_mei, value) = False Then
                    Me.SendPropertyChanging()
                    ' Nothing and an empty string are saved differently: Nothing is written as
                    ' NULL and "" as zero-length text. A query that looks for NULL in this column
                    ' finds only the first.
                    Me._Jush_mei = value
                    Me.SendPropertyChanged("Jush_mei")
                End If
            End Set
        End Property
        Private _Jush_mei As String

        ''' <summary>住所管轄名</summary>
        <Column(Name:="jush_kdn_mei", Storage:="_Jush_kdn_mei", DbType:="NVarChar(30)")> _
        Public Property Jush_kdn_mei() As String
            Get
                ' Returns Nothing when the column held NULL or the value was never set. Reading
                ' never raises an event or marks the record as edited.
                Return Me._Jush_kdn_mei
            End Get
            Set(ByVal value As String)
                ' NVarChar(30), half the width of Jush_mei.
                If String.Equals(Me._Jush_kdn_mei, value) = False Then
                    Me.SendPropertyChanging()
                    ' Stored without shortening. If Jush_mei is copied into this property it can
                    ' bring up to 60 characters, twice what this column takes, and the class does
                    ' not cut it.
                    Me._Jush_kdn_mei = value
                    Me.SendPropertyChanged("Jush_kdn_mei")
                End If
            End Set
        End Property
        Private _Jush_kdn_mei As String

        ''' <summary>商号カナ</summary>
        <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")> _
        Public Property Shme_kana() As String
            Get
                Return Me._Shme_kana
            End Get
            Set(ByVal value As String)
                ' NVarChar(24). This is twice the width allowed for Shme_mei below, so a value
                ' that fits here may not fit there.
                If String.Equals(Me._Shme_kana, value) = False Then
                    Me.SendPropertyChanging()
                    ' Reached even when two strings differ only in full-width versus half-width
                    ' characters, because the ordinal comparison above treats them as different
                    ' text. The change is announced and the record counts as edited.
                    Me._Shme_kana = value
                    Me.SendPropertyChanged("Shme_kana")
                End If
            End Set
        End Property
        Private _Shme_kana As String

        ''' <summary>商号名</summary>
        <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")> _
        Public Property Shme_mei() As String
            Get
                ' Returns Nothing or the stored text as it is, with no trimming or padding applied
                ' in the class.
                Return Me._Shme_mei
            End Get
            Set(ByVal value As String)
                ' NVarChar(12), the narrowest of the name columns in this class.
                If String.Equals(Me._Shme_mei, value) = False Then
                    Me.SendPropertyChanging()
                    ' Held at whatever length it was given, so a 20-character name stays 20
                    ' characters in memory. Fitting it to the column's 12 characters, for example
                    ' with Left(value, 12), is left to the caller.
                    Me._Shme_mei = value
                    Me.SendPropertyChanged("Shme_mei")
                End If
            End Set
        End Property
        Private _Shme_mei As String

        ''' <summary>事業２２事業所得金額</summary>
        <Column(Name:="jgy_22_jgyssn_snshts_kngk", Storage:="_Jgy_22_jgyssn_snshts_kngk", DbType:="Money")> _
        Public Property Jgy_22_jgyssn_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' VB lifts arithmetic over Nullable values, so adding this property to 1,000 gives
                ' Nothing rather than 1,000 when the property holds no value. Use
                ' GetValueOrDefault() where a missing amount is meant to count as 0.
                Return Me._Jgy_22_jgyssn_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Money keeps four decimal places, while Decimal can hold more, so an amount such
                ' as 1.23456 cannot be stored as it is, and a reloaded record can differ from what
                ' was assigned. Decimal.Equals compares numeric value and ignores scale, so
                ' assigning 100.00 over 100 raises no events. Nothing and 0 are different, so
                ' clearing an amount or setting 0 over Nothing does raise them. Money reaches only
                ' about plus or minus 922 trillion, so larger Decimal values cannot be stored.
                If Me._Jgy_22_jgyssn_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' The Decimal keeps the scale it arrived with. If the field holds 100.5 and
                    ' 100.50 is then assigned, the comparison finds them equal, this line is
                    ' skipped, and 100.5 stays in the field.
                    Me._Jgy_22_jgyssn_snshts_kngk = value
                    Me.SendPropertyChanged("Jgy_22_jgyssn_snshts_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Has no value on a new record, so an insert writes NULL for this column, not 0.
        ''' </summary>
        Private _Jgy_22_jgyssn_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>事業２３事業所得金額</summary>
        <Column(Name:="jgy_23_jgyssn_snshts_kngk", Storage:="_Jgy_23_jgyssn_snshts_kngk", DbType:="Money")> _
        Public Property Jgy_23_jgyssn_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Nullable(Of Decimal) is a value type, so each read returns a copy. Changing the
                ' copy leaves the record untouched; only the setter updates it.
                Return Me._Jgy_23_jgyssn_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Separate column from Jgy_22_jgyssn_snshts_kngk; neither amount is derived from
                ' the other here.
                If Me._Jgy_23_jgyssn_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Jgy_23_jgyssn_snshts_kngk = value
                    Me.SendPropertyChanged("Jgy_23_jgyssn_snshts_kngk")
                End If
            End Set
        End Property
        Private _Jgy_23_jgyssn_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>事業事業の用に供されていた資産の金額</summary>
        <Column(Name:="jgy_jgyktissn_gk_kngk", Storage:="_Jgy_jgyktissn_gk_kngk", DbType:="Money")> _
        Public Property Jgy_jgyktissn_gk_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Jgy_jgyktissn_gk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' This summary is identical to the one on Jgy_jgyktissn_kei_kngk. The two map to
                ' different columns, jgy_jgyktissn_gk_kngk and jgy_jgyktissn_kei_kngk, so choose
                ' by column name.
                If Me._Jgy_jgyktissn_gk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' Assigning through the property is what raises the events. Code inside this
                    ' class that wrote _Jgy_jgyktissn_gk_kngk directly would skip both of them.
                    Me._Jgy_jgyktissn_gk_kngk = value
                    Me.SendPropertyChanged("Jgy_jgyktissn_gk_kngk")
                End If
            End Set
        End Property
        Private _Jgy_jgyktissn_gk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>事業土地の譲渡等があった旨の記載の有無</summary>
        <Column(Name:="jgy_tkri_gito", Storage:="_Jgy_tkri_gito", DbType:="Bit")> _
        Public Property Jgy_tkri_gito() As System.Nullable(Of System.Boolean)
            Get
                ' In a VB If, a Nothing value here counts as False, so If rec.Jgy_tkri_gito Then
                ' skips the block both when the answer is False and when no answer is recorded.
                ' Test HasValue first when those two cases must be handled differently.
                Return Me._Jgy_tkri_gito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                ' A Bit column mapped to Nullable(Of Boolean) has three states. Nothing, meaning
                ' no answer is recorded, is distinct from False, and moving between them raises
                ' both events.
                If Me._Jgy_tkri_gito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' Saved as 1 for True, 0 for False and NULL for Nothing.
                    Me._Jgy_tkri_gito = value
                    Me.SendPropertyChanged("Jgy_tkri_gito")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nothing on a new record until an answer is set.
        ''' </summary>
        Private _Jgy_tkri_gito As System.Nullable(Of System.Boolean)

        ''' <summary>不動産２２事業所得金額</summary>
        <Column(Name:="fdsn_22_jgyssn_snshts_kngk", Storage:="_Fdsn_22_jgyssn_snshts_kngk", DbType:="Money")> _
        Public Property Fdsn_22_jgyssn_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' A comparison such as Fdsn_22_jgyssn_snshts_kngk > 0 gives Nothing, not False,
                ' when the property holds no value, and an If on that result takes the Else
                ' branch.
                Return Me._Fdsn_22_jgyssn_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Equals takes an Object, so value is boxed first: a Nullable with no value boxes
                ' to Nothing, and one with a value boxes to a plain Decimal. The test is True only
                ' when both lack a value or both hold numerically equal amounts. Nothing against 0
                ' and 5 against 6 both enter the block.
                If Me._Fdsn_22_jgyssn_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_22_jgyssn_snshts_kngk = value
                    ' Announces only this name. A binding on Jgy_22_jgyssn_snshts_kngk is not
                    ' refreshed, because the two columns never update each other here.
                    Me.SendPropertyChanged("Fdsn_22_jgyssn_snshts_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_22_jgyssn_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産２３事業所得金額</summary>
        <Column(Name:="fdsn_23_jgyssn_snshts_kngk", Storage:="_Fdsn_23_jgyssn_snshts_kngk", DbType:="Money")> _
        Public Property Fdsn_23_jgyssn_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns Nothing when the column held NULL or was never set; a record loaded with
                ' NULL and one never touched look the same.
                Return Me._Fdsn_23_jgyssn_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Skipped completely when the new amount equals the one held. Assigning 2,500
                ' twice raises events only once, and the second call leaves a tracked record
                ' exactly as the first call left it.
                If Me._Fdsn_23_jgyssn_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_23_jgyssn_snshts_kngk = value
                    Me.SendPropertyChanged("Fdsn_23_jgyssn_snshts_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_23_jgyssn_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産与信事業の用に供されていた資産の金額</summary>
        <Column(Name:="fdsn_ynrn_jgyktissn_gk_kngk", Storage:="_Fdsn_ynrn_jgyktissn_gk_kngk", DbType:="Money")> _
        Public Property Fdsn_ynrn_jgyktissn_gk_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Fdsn_ynrn_jgyktissn_gk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Same Money rules as the other amounts. This property is the real-estate
                ' counterpart of Jgy_jgyktissn_gk_kngk, stored in its own column.
                If Me._Fdsn_ynrn_jgyktissn_gk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_ynrn_jgyktissn_gk_kngk = value
                    ' Raised under this name only. No total that might include this amount is
                    ' recalculated or announced by the class.
                    Me.SendPropertyChanged("Fdsn_ynrn_jgyktissn_gk_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_ynrn_jgyktissn_gk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産土地の譲渡等があった旨の記載の有無</summary>
        <Column(Name:="fdsn_tkri_gito", Storage:="_Fdsn_tkri_gito", DbType:="Bit")> _
        Public Property Fdsn_tkri_gito() As System.Nullable(Of System.Boolean)
            Get
                ' In VB, Not applied to Nothing gives Nothing, so negating this flag while no
                ' answer is recorded does not produce True; the result still has no value.
                Return Me._Fdsn_tkri_gito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                ' The boxing rule on Equals applies here too: True matches True and Nothing
                ' matches Nothing, but Nothing against False counts as a change.
                If Me._Fdsn_tkri_gito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_tkri_gito = value
                    Me.SendPropertyChanged("Fdsn_tkri_gito")
                End If
            End Set
        End Property
        Private _Fdsn_tkri_gito As System.Nullable(Of System.Boolean)

        ''' <summary>事業土地の譲渡所得金額</summary>
        <Column(Name:="jgy_tktisigi_snshts_kngk", Storage:="_Jgy_tktisigi_snshts_kngk", DbType:="Money")> _
        Public Property Jgy_tktisigi_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the amount as assigned or loaded, with no rounding in the class. Any
                ' reduction to four decimal places happens on the database side when the record is
                ' saved.
                Return Me._Jgy_tktisigi_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Jgy_tktisigi_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' The sign is not checked, so -300,000 and 300,000 are both stored as given.
                    ' Any sign convention for amounts is kept by the callers, not here.
                    Me._Jgy_tktisigi_snshts_kngk = value
                    Me.SendPropertyChanged("Jgy_tktisigi_snshts_kngk")
                End If
            End Set
        End Property
        Private _Jgy_tktisigi_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>事業事業の用に供されていた資産の金額</summary>
        <Column(Name:="jgy_jgyktissn_kei_kngk", Storage:="_Jgy_jgyktissn_kei_kngk", DbType:="Money")> _
        Public Property Jgy_jgyktissn_kei_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Setting Jgy_jgyktissn_gk_kngk does not touch this value or raise events under
                ' this name, and setting this property does not touch that one.
                Return Me._Jgy_jgyktissn_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Jgy_jgyktissn_kei_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Jgy_jgyktissn_kei_kngk = value
                    Me.SendPropertyChanged("Jgy_jgyktissn_kei_kngk")
                End If
            End Set
        End Property
        Private _Jgy_jgyktissn_kei_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>事業国税庁告示に定める土地の譲渡があった旨の記載の有無</summary>
        <Column(Name:="jgy_krkskoj_tkri_gito", Storage:="_Jgy_krkskoj_tkri_gito", DbType:="Bit")> _
        Public Property Jgy_krkskoj_tkri_gito() As System.Nullable(Of System.Boolean)
            Get
                ' Returns Nothing, True or False with no regard to Jgy_krkskoj_tkri_hgito. Reading
                ' both is the only way to learn what was recorded, and both can also be False
                ' together.
                Return Me._Jgy_krkskoj_tkri_gito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                ' This flag and Jgy_krkskoj_tkri_hgito are independent Bit columns. Nothing here
                ' stops both from being True, or both Nothing, so any rule linking them has to be
                ' kept by whoever sets them.
                If Me._Jgy_krkskoj_tkri_gito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Jgy_krkskoj_tkri_gito = value
                    Me.SendPropertyChanged("Jgy_krkskoj_tkri_gito")
                End If
            End Set
        End Property
        Private _Jgy_krkskoj_tkri_gito As System.Nullable(Of System.Boolean)

        ''' <summary>事業国税庁告示に定める土地の譲渡が無かった旨の記載の有無</summary>
        <Column(Name:="jgy_krkskoj_tkri_hgito", Storage:="_Jgy_krkskoj_tkri_hgito", DbType:="Bit")> _
        Public Property Jgy_krkskoj_tkri_hgito() As System.Nullable(Of System.Boolean)
            Get
                ' Nothing until an answer is set. GetValueOrDefault gives False in that case,
                ' which cannot be told apart from an explicit False.
                Return Me._Jgy_krkskoj_tkri_hgito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                ' Counterpart of Jgy_krkskoj_tkri_gito, stored and compared on its own.
                If Me._Jgy_krkskoj_tkri_hgito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Jgy_krkskoj_tkri_hgito = value
                    Me.SendPropertyChanged("Jgy_krkskoj_tkri_hgito")
                End If
            End Set
        End Property
        Private _Jgy_krkskoj_tkri_hgito As System.Nullable(Of System.Boolean)

        ''' <summary>不動産土地の譲渡所得金額</summary>
        <Column(Name:="fdsn_tktisigi_snshts_kngk", Storage:="_Fdsn_tktisigi_snshts_kngk", DbType:="Money")> _
        Public Property Fdsn_tktisigi_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns only this real-estate amount. The matching Jgy_tktisigi_snshts_kngk is
                ' its own column, and neither property reads the other.
                Return Me._Fdsn_tktisigi_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Only equality is tested, so negative, zero and very large amounts all get
                ' through to the assignment. The Money range is checked only when the database
                ' receives the value.
                If Me._Fdsn_tktisigi_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_tktisigi_snshts_kngk = value
                    Me.SendPropertyChanged("Fdsn_tktisigi_snshts_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_tktisigi_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産事業の用に供されていた資産の金額</summary>
        <Column(Name:="fdsn_jgyktissn_kei_kngk", Storage:="_Fdsn_jgyktissn_kei_kngk", DbType:="Money")> _
        Public Property Fdsn_jgyktissn_kei_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Fdsn_jgyktissn_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Entered only when the amount really differs. Code that copies a whole record's
                ' values into this one property by property therefore raises events only for the
                ' columns that change.
                If Me._Fdsn_jgyktissn_kei_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_jgyktissn_kei_kngk = value
                    Me.SendPropertyChanged("Fdsn_jgyktissn_kei_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_jgyktissn_kei_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産国税庁告示に定める土地の譲渡があった旨の記載の有無</summary>
        <Column(Name:="fdsn_krkskoj_tkri_gito", Storage:="_Fdsn_krkskoj_tkri_gito", DbType:="Bit")> _
        Public Property Fdsn_krkskoj_tkri_gito() As System.Nullable(Of System.Boolean)
            Get
                ' Independent of Jgy_krkskoj_tkri_gito; reading this flag says nothing about the
                ' value recorded in the Jgy flag.
                Return Me._Fdsn_krkskoj_tkri_gito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                If Me._Fdsn_krkskoj_tkri_gito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_krkskoj_tkri_gito = value
                    ' Announced under this name only. A listener watching Fdsn_krkskoj_tkri_hgito
                    ' hears nothing, even when code reads the two flags as a pair.
                    Me.SendPropertyChanged("Fdsn_krkskoj_tkri_gito")
                End If
            End Set
        End Property
        Private _Fdsn_krkskoj_tkri_gito As System.Nullable(Of System.Boolean)

        ''' <summary>不動産国税庁告示に定める土地の譲渡が無かった旨の記載の有無</summary>
        <Column(Name:="fdsn_krkskoj_tkri_hgito", Storage:="_Fdsn_krkskoj_tkri_hgito", DbType:="Bit")> _
        Public Property Fdsn_krkskoj_tkri_hgito() As System.Nullable(Of System.Boolean)
            Get
                Return Me._Fdsn_krkskoj_tkri_hgito
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                If Me._Fdsn_krkskoj_tkri_hgito.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_krkskoj_tkri_hgito = value
                    Me.SendPropertyChanged("Fdsn_krkskoj_tkri_hgito")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nothing on a new record; an insert saves NULL unless a value is assigned first.
        ''' </summary>
        Private _Fdsn_krkskoj_tkri_hgito As System.Nullable(Of System.Boolean)

        ''' <summary>青色申告特別控除前の所得金額</summary>
        <Column(Name:="aoir_snshts_kngk", Storage:="_Aoir_snshts_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returned as stored. A caller that wants the after-deduction figure can read
                ' Aoir_snshts_gito_23_jnsnshts_kngk, or subtract
                ' Aoir_snshts_gito_tktihjsigijnsnshts_kngk itself; with GetValueOrDefault on both
                ' sides, 1,000,000 minus an unset deduction gives 1,000,000 instead of Nothing.
                Return Me._Aoir_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Stored as given. The after-deduction amount in Aoir_snshts_gito_23_jnsnshts_kngk
                ' and the deducted amount in Aoir_snshts_gito_tktihjsigijnsnshts_kngk are separate
                ' columns, and this class computes neither. With 1,000,000 here and 100,000
                ' deducted, the caller must set 900,000 itself.
                If Me._Aoir_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_kngk = value
                    Me.SendPropertyChanged("Aoir_snshts_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>所得金額及び純損失の金額</summary>
        <Column(Name:="aoir_snshts_hgito_hsijnsnshts_igi_kngk", Storage:="_Aoir_snshts_hgito_hsijnsnshts_igi_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_hgito_hsijnsnshts_igi_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Suppose a caller checks this against its two parts, for example 800,000 against
                ' 600,000 plus 200,000. If either part is still Nothing, the VB sum is Nothing,
                ' the equality test gives Nothing, and an If treats that as False.
                Return Me._Aoir_snshts_hgito_hsijnsnshts_igi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The two amounts that follow are described as parts of this one ("のうち"). Each is
                ' stored independently, and nothing here checks that they add up to this value.
                If Me._Aoir_snshts_hgito_hsijnsnshts_igi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_hgito_hsijnsnshts_igi_kngk = value
                    Me.SendPropertyChanged("Aoir_snshts_hgito_hsijnsnshts_igi_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_hgito_hsijnsnshts_igi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>所得金額及び純損失の金額のうち総所得金額</summary>
        <Column(Name:="aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk", Storage:="_Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the first part of the breakdown. Setting it does not adjust
                ' Aoir_snshts_hgito_hsijnsnshts_igi_kngk or the other part.
                Return Me._Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk = value
                    Me.SendPropertyChanged("Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>所得金額及び純損失の金額のうち純損失の金額</summary>
        <Column(Name:="aoir_snshts_hgito_hsijnsnshts_kngk", Storage:="_Aoir_snshts_hgito_hsijnsnshts_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_hgito_hsijnsnshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Aoir_snshts_hgito_hsijnsnshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Aoir_snshts_hgito_hsijnsnshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_hgito_hsijnsnshts_kngk = value
                    ' A listener that re-checks the breakdown after this event sees this part
                    ' updated while the total above still holds its earlier amount, until a caller
                    ' sets the total as well.
                    Me.SendPropertyChanged("Aoir_snshts_hgito_hsijnsnshts_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_hgito_hsijnsnshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>青色申告特別控除前の所得金額から差し引く金額</summary>
        <Column(Name:="aoir_snshts_gito_tktihjsigijnsnshts_kngk", Storage:="_Aoir_snshts_gito_tktihjsigijnsnshts_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_gito_tktihjsigijnsnshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Aoir_snshts_gito_tktihjsigijnsnshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Aoir_snshts_gito_tktihjsigijnsnshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_gito_tktihjsigijnsnshts_kngk = value
                    ' Raised under this name only. The after-deduction column keeps its previous
                    ' amount and sends no event when the deduction changes.
                    Me.SendPropertyChanged("Aoir_snshts_gito_tktihjsigijnsnshts_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_gito_tktihjsigijnsnshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>青色申告特別控除後の所得金額</summary>
        <Column(Name:="aoir_snshts_gito_23_jnsnshts_kngk", Storage:="_Aoir_snshts_gito_23_jnsnshts_kngk", DbType:="Money")> _
        Public Property Aoir_snshts_gito_23_jnsnshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Aoir_snshts_gito_23_jnsnshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Set independently of the before-deduction amount and the deduction; this class
                ' does not compute it.
                If Me._Aoir_snshts_gito_23_jnsnshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Aoir_snshts_gito_23_jnsnshts_kngk = value
                    Me.SendPropertyChanged("Aoir_snshts_gito_23_jnsnshts_kngk")
                End If
            End Set
        End Property
        Private _Aoir_snshts_gito_23_jnsnshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>変動所得純損失金額</summary>
        <Column(Name:="hendshtk_snshts_kngk", Storage:="_Hendshtk_snshts_kngk", DbType:="Money")> _
        Public Property Hendshtk_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns Nothing until set; GetValueOrDefault then gives 0.
                Return Me._Hendshtk_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hendshtk_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hendshtk_snshts_kngk = value
                    Me.SendPropertyChanged("Hendshtk_snshts_kngk")
                End If
            End Set
        End Property
        Private _Hendshtk_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農年始表名</summary>
        <Column(Name:="eingy_hsijgyssn_mei", Storage:="_Eingy_hsijgyssn_mei", DbType:="NVarChar(10)")> _
        Public Property Eingy_hsijgyssn_mei() As String
            Get
                ' Nothing until set. An nvarchar value keeps trailing spaces exactly as assigned,
                ' so "abc " and "abc" are different values both here and in the comparison below.
                Return Me._Eingy_hsijgyssn_mei
            End Get
            Set(ByVal value As String)
                ' NVarChar(10). The setter passes longer text through unchecked.
                If String.Equals(Me._Eingy_hsijgyssn_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_hsijgyssn_mei = value
                    Me.SendPropertyChanged("Eingy_hsijgyssn_mei")
                End If
            End Set
        End Property
        Private _Eingy_hsijgyssn_mei As String

        ''' <summary>営農最終元職名</summary>
        <Column(Name:="eingy_saigi_gnin_mei", Storage:="_Eingy_saigi_gnin_mei", DbType:="NVarChar(10)")> _
        Public Property Eingy_saigi_gnin_mei() As String
            Get
                Return Me._Eingy_saigi_gnin_mei
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Eingy_saigi_gnin_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_gnin_mei = value
                    Me.SendPropertyChanged("Eingy_saigi_gnin_mei")
                End If
            End Set
        End Property
        Private _Eingy_saigi_gnin_mei As String

        ''' <summary>営農末日年月</summary>
        <Column(Name:="eingy_songi_date", Storage:="_Eingy_songi_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Eingy_songi_date() As System.Nullable(Of System.DateTime)
            Get
                ' Returns the date and the time together. A DateTime read from the datetime column
                ' has Kind Unspecified, so ToLocalTime or ToUniversalTime applied to it assumes a
                ' time zone that the column never recorded.
                Return Me._Eingy_songi_date
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                ' UpdateCheck.Never keeps this column out of the optimistic-concurrency check.
                ' Every other column here uses the default check, and the class has no version
                ' column. LINQ to SQL therefore compares their original values in the WHERE clause
                ' of each UPDATE and DELETE, and raises ChangeConflictException when any differ. A
                ' concurrent change to this column alone is not detected and is overwritten. SQL
                ' Server datetime keeps time only to about a three-hundredth of a second, so a
                ' DateTime with finer ticks reads back slightly different. Because the column is
                ' left out of the check, that rounding cannot cause a conflict. The Equals
                ' comparison above looks at ticks only, so a Local and a Utc value with the same
                ' ticks count as equal and raise nothing.
                If Me._Eingy_songi_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    ' DateTime.MinValue lies outside the range of the datetime column type.
                    ' Assigning it instead of Nothing is accepted here but makes the save fail, so
                    ' Nothing is the value for no date.
                    Me._Eingy_songi_date = value
                    Me.SendPropertyChanged("Eingy_songi_date")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Holds no value on a new record; an insert then writes NULL.
        ''' </summary>
        Private _Eingy_songi_date As System.Nullable(Of System.DateTime)

        ''' <summary>営農末日月</summary>
        <Column(Name:="eingy_songi_mm", Storage:="_Eingy_songi_mm", DbType:="NChar(2)")> _
        Public Property Eingy_songi_mm() As String
            Get
                ' When building a date from this and Eingy_songi_dd, trim first. Integer.Parse("3
                ' ") succeeds because surrounding white space is allowed, but a string comparison
                ' of "3 " with "03" fails.
                Return Me._Eingy_songi_mm
            End Get
            Set(ByVal value As String)
                ' The month is kept as its own NChar(2) text, apart from Eingy_songi_date. Setting
                ' one does not update the other, so keeping them consistent is up to the caller.
                ' Because the column is fixed width, "3" is read back as "3 ".
                If String.Equals(Me._Eingy_songi_mm, value) = False Then
                    Me.SendPropertyChanging()
                    ' A one-digit "3" and a zero-padded "03" are different strings, so switching
                    ' between them raises events and saves a new value even though both parse to
                    ' 3.
                    Me._Eingy_songi_mm = value
                    Me.SendPropertyChanged("Eingy_songi_mm")
                End If
            End Set
        End Property
        Private _Eingy_songi_mm As String

        ''' <summary>営農末日日</summary>
        <Column(Name:="eingy_songi_dd", Storage:="_Eingy_songi_dd", DbType:="NChar(2)")> _
        Public Property Eingy_songi_dd() As String
            Get
                ' Can return Nothing, the text as assigned, or after a fresh read the text padded
                ' to two characters. Code that splits a date into parts must allow for all three.
                Return Me._Eingy_songi_dd
            End Get
            Set(ByVal value As String)
                ' The day follows the same rules as Eingy_songi_mm: it is independent of
                ' Eingy_songi_date and space-padded to two characters.
                If String.Equals(Me._Eingy_songi_dd, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_songi_dd = value
                    Me.SendPropertyChanged("Eingy_songi_dd")
                End If
            End Set
        End Property
        Private _Eingy_songi_dd As String

        ''' <summary>営農純損失金額</summary>
        <Column(Name:="eingy_saigi_kngk", Storage:="_Eingy_saigi_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns only this amount. The amount in Eingy_saigi_htn_kngk is a separate
                ' column and is not added into this one here.
                Return Me._Eingy_saigi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Eingy_saigi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農変動所得純損失金額</summary>
        <Column(Name:="eingy_saigi_htn_kngk", Storage:="_Eingy_saigi_htn_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_htn_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Eingy_saigi_htn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Eingy_saigi_htn_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_htn_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_htn_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_htn_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農純損失金額で差し引かれる金額</summary>
        <Column(Name:="eingy_saigi_sshk_kngk", Storage:="_Eingy_saigi_sshk_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_sshk_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Eingy_saigi_sshk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The four amounts that follow are described as parts of this one. Each is stored
                ' independently, and nothing here checks that they add up to it. If this is
                ' 1,000,000, the caller must keep the parts summing to 1,000,000.
                If Me._Eingy_saigi_sshk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_sshk_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_sshk_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_sshk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農純損失金額で差し引かれる金額のうち通常所得金額</summary>
        <Column(Name:="eingy_saigi_sshk_uti_tnors_tktisigi_kngk", Storage:="_Eingy_saigi_sshk_uti_tnors_tktisigi_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_sshk_uti_tnors_tktisigi_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Eingy_saigi_sshk_uti_tnors_tktisigi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' A breakdown amount, compared and stored on its own like every Money property.
                If Me._Eingy_saigi_sshk_uti_tnors_tktisigi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_sshk_uti_tnors_tktisigi_kngk = value
                    ' Raised under this part's name only. The total in Eingy_saigi_sshk_kngk is
                    ' neither changed nor announced when a part changes.
                    Me.SendPropertyChanged("Eingy_saigi_sshk_uti_tnors_tktisigi_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_sshk_uti_tnors_tktisigi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農純損失金額で差し引かれる金額のうち雑所得金額</summary>
        <Column(Name:="eingy_saigi_sshk_uti_ktissn_tktisigi_kngk", Storage:="_Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農純損失金額で差し引かれる金額のうち退職所得金額</summary>
        <Column(Name:="eingy_saigi_sshk_uti_tnors_kngk", Storage:="_Eingy_saigi_sshk_uti_tnors_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_sshk_uti_tnors_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Eingy_saigi_sshk_uti_tnors_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Eingy_saigi_sshk_uti_tnors_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_sshk_uti_tnors_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_sshk_uti_tnors_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_sshk_uti_tnors_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>営農純損失金額で差し引かれる金額のうち総所得金額</summary>
        <Column(Name:="eingy_saigi_sshk_uti_ktissn_kngk", Storage:="_Eingy_saigi_sshk_uti_ktissn_kngk", DbType:="Money")> _
        Public Property Eingy_saigi_sshk_uti_ktissn_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The last of the four parts. With the total at 1,000,000 and the other parts at
                ' 500,000, 300,000 and 150,000, this needs 50,000 for the sum to match, and
                ' nothing here sets it.
                Return Me._Eingy_saigi_sshk_uti_ktissn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Eingy_saigi_sshk_uti_ktissn_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Eingy_saigi_sshk_uti_ktissn_kngk = value
                    Me.SendPropertyChanged("Eingy_saigi_sshk_uti_ktissn_kngk")
                End If
            End Set
        End Property
        Private _Eingy_saigi_sshk_uti_ktissn_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産年始表名</summary>
        <Column(Name:="fdsn_hsijgyssn_mei", Storage:="_Fdsn_hsijgyssn_mei", DbType:="NVarChar(10)")> _
        Public Property Fdsn_hsijgyssn_mei() As String
            Get
                Return Me._Fdsn_hsijgyssn_mei
            End Get
            Set(ByVal value As String)
                ' Real-estate counterpart of Eingy_hsijgyssn_mei, also NVarChar(10).
                If String.Equals(Me._Fdsn_hsijgyssn_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_hsijgyssn_mei = value
                    Me.SendPropertyChanged("Fdsn_hsijgyssn_mei")
                End If
            End Set
        End Property
        Private _Fdsn_hsijgyssn_mei As String

        ''' <summary>不動産最終元職名</summary>
        <Column(Name:="fdsn_saigi_gnin_mei", Storage:="_Fdsn_saigi_gnin_mei", DbType:="NVarChar(10)")> _
        Public Property Fdsn_saigi_gnin_mei() As String
            Get
                ' Nothing until set or loaded; this is not linked to Eingy_saigi_gnin_mei.
                Return Me._Fdsn_saigi_gnin_mei
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Fdsn_saigi_gnin_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_gnin_mei = value
                    Me.SendPropertyChanged("Fdsn_saigi_gnin_mei")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_gnin_mei As String

        ''' <summary>不動産末日年月</summary>
        <Column(Name:="fdsn_songi_date", Storage:="_Fdsn_songi_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Fdsn_songi_date() As System.Nullable(Of System.DateTime)
            Get
                ' Equality includes the time of day. Two values on the same calendar day with
                ' different times count as different and raise both events.
                Return Me._Fdsn_songi_date
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                ' Same UpdateCheck.Never treatment as Eingy_songi_date. Concurrent changes to this
                ' column go undetected, and datetime rounding cannot cause a conflict.
                If Me._Fdsn_songi_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_songi_date = value
                    Me.SendPropertyChanged("Fdsn_songi_date")
                End If
            End Set
        End Property
        Private _Fdsn_songi_date As System.Nullable(Of System.DateTime)

        ''' <summary>不動産末日月</summary>
        <Column(Name:="fdsn_songi_mm", Storage:="_Fdsn_songi_mm", DbType:="NChar(2)")> _
        Public Property Fdsn_songi_mm() As String
            Get
                ' Returns the month text with no regard to Fdsn_songi_date. The Month of that date
                ' can differ from this text, and the class does not compare them.
                Return Me._Fdsn_songi_mm
            End Get
            Set(ByVal value As String)
                ' Independent of Fdsn_songi_date, and space-padded to two characters like the
                ' other NChar(2) fields.
                If String.Equals(Me._Fdsn_songi_mm, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_songi_mm = value
                    Me.SendPropertyChanged("Fdsn_songi_mm")
                End If
            End Set
        End Property
        Private _Fdsn_songi_mm As String

        ''' <summary>不動産末日日</summary>
        <Column(Name:="fdsn_songi_dd", Storage:="_Fdsn_songi_dd", DbType:="NChar(2)")> _
        Public Property Fdsn_songi_dd() As String
            Get
                Return Me._Fdsn_songi_dd
            End Get
            Set(ByVal value As String)
                ' The comparison is ordinal, so "5" and "05" are different values here even though
                ' Integer.Parse reads both as 5.
                If String.Equals(Me._Fdsn_songi_dd, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_songi_dd = value
                    Me.SendPropertyChanged("Fdsn_songi_dd")
                End If
            End Set
        End Property
        Private _Fdsn_songi_dd As String

        ''' <summary>不動産純損失金額</summary>
        <Column(Name:="fdsn_saigi_kngk", Storage:="_Fdsn_saigi_kngk", DbType:="Money")> _
        Public Property Fdsn_saigi_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns Nothing for a record whose column was NULL.
                Return Me._Fdsn_saigi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Fdsn_saigi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_kngk = value
                    Me.SendPropertyChanged("Fdsn_saigi_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産変動所得純損失金額</summary>
        <Column(Name:="fdsn_saigi_htn_kngk", Storage:="_Fdsn_saigi_htn_kngk", DbType:="Money")> _
        Public Property Fdsn_saigi_htn_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Fdsn_saigi_htn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Fdsn_saigi_htn_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_htn_kngk = value
                    Me.SendPropertyChanged("Fdsn_saigi_htn_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_htn_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産純損失金額で差し引かれる金額</summary>
        <Column(Name:="fdsn_saigi_sshk_kngk", Storage:="_Fdsn_saigi_sshk_kngk", DbType:="Money")> _
        Public Property Fdsn_saigi_sshk_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Holds the amount the summary describes as subtracted. The two breakdown columns
                ' that follow are stored apart from it and from each other.
                Return Me._Fdsn_saigi_sshk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Fdsn_saigi_sshk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_sshk_kngk = value
                    Me.SendPropertyChanged("Fdsn_saigi_sshk_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_sshk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産純損失金額で差し引かれる金額のうち雑所得金額</summary>
        <Column(Name:="fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk", Storage:="_Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk", DbType:="Money")> _
        Public Property Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk = value
                    Me.SendPropertyChanged("Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>不動産純損失金額で差し引かれる金額のうち総所得金額</summary>
        <Column(Name:="fdsn_saigi_sshk_uti_ktissn_kngk", Storage:="_Fdsn_saigi_sshk_uti_ktissn_kngk", DbType:="Money")> _
        Public Property Fdsn_saigi_sshk_uti_ktissn_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The Fdsn breakdown has two parts, this one and
                ' Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk, while the Eingy breakdown has four;
                ' neither set is summed here.
                Return Me._Fdsn_saigi_sshk_uti_ktissn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Fdsn_saigi_sshk_uti_ktissn_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_saigi_sshk_uti_ktissn_kngk = value
                    Me.SendPropertyChanged("Fdsn_saigi_sshk_uti_ktissn_kngk")
                End If
            End Set
        End Property
        Private _Fdsn_saigi_sshk_uti_ktissn_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>山林の所得金額</summary>
        <Column(Name:="sanrinigi_shtk_snshts_kngk", Storage:="_Sanrinigi_shtk_snshts_kngk", DbType:="Money")> _
        Public Property Sanrinigi_shtk_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Sanrinigi_shtk_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The timber amounts below are each stored as assigned; none is computed from
                ' another here.
                If Me._Sanrinigi_shtk_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sanrinigi_shtk_snshts_kngk = value
                    Me.SendPropertyChanged("Sanrinigi_shtk_snshts_kngk")
                End If
            End Set
        End Property
        Private _Sanrinigi_shtk_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>山林の所得金額及び純損失の金額</summary>
        <Column(Name:="sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk", Storage:="_Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk", DbType:="Money")> _
        Public Property Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the amount as stored. It is not compared with Sanrinigi_shtk_snshts_kngk
                ' or with the loss part below.
                Return Me._Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk = value
                    Me.SendPropertyChanged("Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk")
                End If
            End Set
        End Property
        Private _Sanrinigi_shtk_hgito_hsi_junsnshts_igi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>山林の所得金額及び純損失の金額のうち純損失の金額</summary>
        <Column(Name:="sanrinigi_shtk_hgito_hsi_junsnshts_kngk", Storage:="_Sanrinigi_shtk_hgito_hsi_junsnshts_kngk", DbType:="Money")> _
        Public Property Sanrinigi_shtk_hgito_hsi_junsnshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Sanrinigi_shtk_hgito_hsi_junsnshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Sanrinigi_shtk_hgito_hsi_junsnshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sanrinigi_shtk_hgito_hsi_junsnshts_kngk = value
                    Me.SendPropertyChanged("Sanrinigi_shtk_hgito_hsi_junsnshts_kngk")
                End If
            End Set
        End Property
        Private _Sanrinigi_shtk_hgito_hsi_junsnshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>山林の所得金額から差し引く特別控除額</summary>
        <Column(Name:="sanrinigi_shtk_gito_23_tkti_snshts_kngk", Storage:="_Sanrinigi_shtk_gito_23_tkti_snshts_kngk", DbType:="Money")> _
        Public Property Sanrinigi_shtk_gito_23_tkti_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Holds the deduction named in its summary. Sanrinigi_shtk_snshts_kngk is not
                ' reduced by it here, and no after-deduction timber column is computed.
                Return Me._Sanrinigi_shtk_gito_23_tkti_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Sanrinigi_shtk_gito_23_tkti_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sanrinigi_shtk_gito_23_tkti_snshts_kngk = value
                    Me.SendPropertyChanged("Sanrinigi_shtk_gito_23_tkti_snshts_kngk")
                End If
            End Set
        End Property
        Private _Sanrinigi_shtk_gito_23_tkti_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越損失年度</summary>
        <Column(Name:="krks_1dan_yy", Storage:="_Krks_1dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_1dan_yy() As String
            Get
                ' For numeric order, trim and parse: "9 " becomes 9 and "10" becomes 10, which is
                ' the reverse of their order as text.
                Return Me._Krks_1dan_yy
            End Get
            Set(ByVal value As String)
                ' First year-label field of carry-forward group 1; the digit 1 appears in every
                ' name in the group. The summary 繰越損失年度 recurs on the group 2, 3 and 4nen labels,
                ' so go by column name. The value is NChar(2) text, not a number. When compared as
                ' text, "9 " sorts after "10" because "9" is greater than "1".
                If String.Equals(Me._Krks_1dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    ' Stored as given, so one caller may save "9" and another "09". The two differ
                    ' here and in any text sort, though both parse to 9.
                    Me._Krks_1dan_yy = value
                    Me.SendPropertyChanged("Krks_1dan_yy")
                End If
            End Set
        End Property
        Private _Krks_1dan_yy As String

        ''' <summary>繰越ブルー損失年度</summary>
        <Column(Name:="krks_blu_1dan_yy", Storage:="_Krks_blu_1dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_1dan_yy() As String
            Get
                Return Me._Krks_blu_1dan_yy
            End Get
            Set(ByVal value As String)
                ' The blue and white labels are separate columns from Krks_1dan_yy, and nothing
                ' here copies one into another.
                If String.Equals(Me._Krks_blu_1dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_1dan_yy = value
                    Me.SendPropertyChanged("Krks_blu_1dan_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_1dan_yy As String

        ''' <summary>繰越ホワイト損失年度</summary>
        <Column(Name:="krks_wht_1dan_yy", Storage:="_Krks_wht_1dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_1dan_yy() As String
            Get
                Return Me._Krks_wht_1dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_1dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_1dan_yy = value
                    Me.SendPropertyChanged("Krks_wht_1dan_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_1dan_yy As String

        ''' <summary>繰越ブルー山林の所得金額</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_A1_kngk", Storage:="_Krks_blu_sanrinigi_snshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' With A1 at 800,000 and B1 at 300,000, nothing here produces the 500,000
                ' difference. A caller that needs it subtracts, using GetValueOrDefault on both
                ' values so that an unset B1 does not turn the result into Nothing.
                Return Me._Krks_blu_sanrinigi_snshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' In this pair the summaries describe A1 as the amount and B1 as what was
                ' subtracted from it. Neither is derived from the other in this class.
                If Me._Krks_blu_sanrinigi_snshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額から差し引いた金額</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_B1_kngk", Storage:="_Krks_blu_sanrinigi_snshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Setting B1 leaves A1 and the C1 column of the neighbouring pair unchanged.
                Return Me._Krks_blu_sanrinigi_snshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_A1_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額で差し引かれた金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_B1_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額の残り</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_C1_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_C1_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' With A1 at 700,000, B1 at 250,000 and C1 never set, this returns Nothing rather
                ' than 450,000.
                Return Me._Krks_blu_tktihjsigijnsnshts_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The summary calls this the remainder, but it is stored as assigned rather than
                ' computed as A1 minus B1. With A1 at 500,000 and B1 at 200,000, the remainder of
                ' 300,000 has to be set explicitly.
                If Me._Krks_blu_tktihjsigijnsnshts_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_C1_kngk = value
                    ' Announced alone. Setting A1 or B1 later does not re-announce this remainder,
                    ' so a display bound to it keeps showing the last value assigned.
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_C1_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_A1_kngk", Storage:="_Krks_wht_hendshtk_snshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' In group 1 this kind has A1 and B1 but no C1 remainder column, unlike the blue
                ' special-loss set just above.
                Return Me._Krks_wht_hendshtk_snshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額で差し引かれた金額</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_B1_kngk", Storage:="_Krks_wht_hendshtk_snshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_hendshtk_snshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_A1_kngk", Storage:="_Krks_wht_sanrinigi_snshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white timber pair also ends at B1; group 1 has no C1 column for it.
                Return Me._Krks_wht_sanrinigi_snshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額から差し引いた金額</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_B1_kngk", Storage:="_Krks_wht_sanrinigi_snshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_A1_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white special-loss set has A1, B1 and C1, the same layout as the blue
                ' special-loss set, but in separate columns.
                Return Me._Krks_wht_tktihjsigitktijnsnshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト所得純損失金額で差し引かれた金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_B1_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額の残り</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_C1_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_C1_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Like the blue C1, this changes only when it is assigned directly; A1 and B1
                ' never feed it.
                Return Me._Krks_wht_tktihjsigitktijnsnshts_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_C1_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_C1_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_A1_kngk", Storage:="_Hsijsnst_aosr_shtkzh_A1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the income-side figure. The timber-side figure is in
                ' Hsijsnst_aosr_shtkzh_B1_kngk, and the total is in C1.
                Return Me._Hsijsnst_aosr_shtkzh_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_A1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_A1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_B1_kngk", Storage:="_Hsijsnst_aosr_shtkzh_B1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Setting this does not change C1, so a total read after this assignment can be
                ' out of date until a caller sets it.
                Return Me._Hsijsnst_aosr_shtkzh_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_B1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_B1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（計）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_C1_kngk", Storage:="_Hsijsnst_aosr_shtkzh_C1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The summary labels this the total of the income amount (A1) and the timber
                ' amount (B1). The setter stores whatever is assigned. With A1 at 300,000 and B1
                ' at 50,000, this keeps its previous value until 350,000 is set.
                If Me._Hsijsnst_aosr_shtkzh_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_C1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_C1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_A1_kngk", Storage:="_Hsijsnst_aosr_A1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the income-side carried amount. The timber side and the total sit in B1
                ' and C1, each set separately.
                Return Me._Hsijsnst_aosr_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_A1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_A1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_B1_kngk", Storage:="_Hsijsnst_aosr_B1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' A listener told of this change still sees C1 as it was; the class sends no event
                ' under the C1 name here.
                Return Me._Hsijsnst_aosr_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_B1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_B1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（計）</summary>
        <Column(Name:="hsijsnst_aosr_C1_kngk", Storage:="_Hsijsnst_aosr_C1_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Another total the summary describes as A1 plus B1. It is stored as assigned, not
                ' derived.
                If Me._Hsijsnst_aosr_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_C1_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_C1_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_A1_kngk", Storage:="_Krks_zts_snshts_A1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Group 1 has A1 and B1 for this amount but no C1 total, while groups 2 and 3 add
                ' C2 and C3 columns for it.
                Return Me._Krks_zts_snshts_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_A1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）</summary>
        <Column(Name:="krks_zts_snshts_B1_kngk", Storage:="_Krks_zts_snshts_B1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Holds the timber side; the income side in A1 is unaffected when this is set.
                Return Me._Krks_zts_snshts_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_B1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_A1_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_A1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' One of three columns sharing this stem, with A1, B1 and C1 told apart only by
                ' the letter.
                Return Me._Krks_zts_snshts_tkti_shtkzh_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_A1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の計算上控除しきれない部分の金額（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_B1_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_B1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Its summary names a different restriction from the one on A1 and C1. The three
                ' columns share a stem and differ only by letter, so match them by column name.
                Return Me._Krks_zts_snshts_tkti_shtkzh_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_B1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_C1_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_C1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_C1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_C1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_A1_kngk", Storage:="_Krks_zts_snshts_tkti_A1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_A1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Shares the wording of its summary with the shtkzh A1 column above, though this
                ' column has no shtkzh in its name; read the column name to tell them apart.
                Return Me._Krks_zts_snshts_tkti_A1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_A1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_A1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_A1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_A1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の金額（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_B1_kngk", Storage:="_Krks_zts_snshts_tkti_B1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_B1_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_B1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_B1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_B1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_B1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_B1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額</summary>
        <Column(Name:="krks_zts_snshts_tkti_C1_kngk", Storage:="_Krks_zts_snshts_tkti_C1_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_C1_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Stored as assigned; A1 and B1 of this set are not added into it.
                Return Me._Krks_zts_snshts_tkti_C1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_C1_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_C1_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_C1_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_C1_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越損失年度</summary>
        <Column(Name:="krks_2dan_yy", Storage:="_Krks_2dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_2dan_yy() As String
            Get
                Return Me._Krks_2dan_yy
            End Get
            Set(ByVal value As String)
                ' First label of carry-forward group 2, with the digit 2 in every name; the
                ' summaries there say previous year. The group adds per-kind year labels, ykngitu
                ' amounts and a C column for most amounts, each held independently of group 1.
                If String.Equals(Me._Krks_2dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_2dan_yy = value
                    Me.SendPropertyChanged("Krks_2dan_yy")
                End If
            End Set
        End Property
        Private _Krks_2dan_yy As String

        ''' <summary>繰越ブルー損失年度</summary>
        <Column(Name:="krks_blu_2dan_yy", Storage:="_Krks_blu_2dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_2dan_yy() As String
            Get
                ' Returns the blue label for group 2. It is not copied from Krks_2dan_yy or from
                ' Krks_blu_1dan_yy.
                Return Me._Krks_blu_2dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_blu_2dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_2dan_yy = value
                    Me.SendPropertyChanged("Krks_blu_2dan_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_2dan_yy As String

        ''' <summary>繰越ホワイト損失年度</summary>
        <Column(Name:="krks_wht_2dan_yy", Storage:="_Krks_wht_2dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_2dan_yy() As String
            Get
                Return Me._Krks_wht_2dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_2dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_2dan_yy = value
                    Me.SendPropertyChanged("Krks_wht_2dan_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_2dan_yy As String

        ''' <summary>繰越ブルー１号特別所得純損失年度</summary>
        <Column(Name:="krks_blu_jnsn_2dan_yy", Storage:="_Krks_blu_jnsn_2dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_jnsn_2dan_yy() As String
            Get
                Return Me._Krks_blu_jnsn_2dan_yy
            End Get
            Set(ByVal value As String)
                ' Another NChar(2) year label. It is stored separately from Krks_blu_2dan_yy even
                ' though both concern the blue side.
                If String.Equals(Me._Krks_blu_jnsn_2dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_jnsn_2dan_yy = value
                    Me.SendPropertyChanged("Krks_blu_jnsn_2dan_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_jnsn_2dan_yy As String

        ''' <summary>繰越ホワイト特別所得純損失年度</summary>
        <Column(Name:="krks_wht_tktijnsn_2dan_yy", Storage:="_Krks_wht_tktijnsn_2dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_tktijnsn_2dan_yy() As String
            Get
                ' Returns the white special-loss label for group 2, held apart from
                ' Krks_wht_2dan_yy.
                Return Me._Krks_wht_tktijnsn_2dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_tktijnsn_2dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktijnsn_2dan_yy = value
                    Me.SendPropertyChanged("Krks_wht_tktijnsn_2dan_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_tktijnsn_2dan_yy As String

        ''' <summary>繰越ブルー山林の所得金額（前年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_A2_kngk", Storage:="_Krks_blu_sanrinigi_snshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The group-2 counterpart of Krks_blu_sanrinigi_snshts_A1_kngk. Setting one leaves
                ' the other unchanged, so copying an amount from one group to another is left to
                ' callers.
                Return Me._Krks_blu_sanrinigi_snshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前年）のうち所得金額及び純損失の金額（前年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_B2_kngk", Storage:="_Krks_blu_sanrinigi_snshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Setting B2 does not adjust A2 or C2 of this set.
                Return Me._Krks_blu_sanrinigi_snshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_C2_kngk", Storage:="_Krks_blu_sanrinigi_snshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_snshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' One of several properties whose summary reads 損失額（前年）. Only the column name
                ' tells them apart.
                If Me._Krks_blu_sanrinigi_snshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前年）のうち課税留保金額</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The ykngitu columns form a second A2, B2 and C2 set for the blue timber line,
                ' separate from the snshts set just above.
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前年）のうち所得金額及び純損失の金額（前年）のうち所得金額（前年）</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>課税留保金額（前年）超過税額</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Its summary differs from the other C2 columns, but it is a Money column stored
                ' as assigned like all of them.
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失（前年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_A2_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The blue special-loss set in group 2 has A2, B2 and C2, while group 1 had A1, B1
                ' and C1 under the same stem.
                Return Me._Krks_blu_tktihjsigijnsnshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失（前年）のうち所得金額及び純損失の金額（前年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_B2_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_C2_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額（前年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_A2_kngk", Storage:="_Krks_wht_hendshtk_snshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white variable-income set in group 2 has a C2 column, whereas group 1 had
                ' only A1 and B1 for it.
                Return Me._Krks_wht_hendshtk_snshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額（前年）のうち所得金額及び純損失の金額（前年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_B2_kngk", Storage:="_Krks_wht_hendshtk_snshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_hendshtk_snshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_C2_kngk", Storage:="_Krks_wht_hendshtk_snshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_hendshtk_snshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_A2_kngk", Storage:="_Krks_wht_sanrinigi_snshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white timber set likewise gains C2 in group 2, which group 1 lacked.
                Return Me._Krks_wht_sanrinigi_snshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前年）のうち所得金額及び純損失の金額（前年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_B2_kngk", Storage:="_Krks_wht_sanrinigi_snshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_C2_kngk", Storage:="_Krks_wht_sanrinigi_snshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前年）のうち課税留保金額</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white ykngitu set mirrors the blue one above, with its own stem,
                ' tktijnsnshts, and its own A2, B2 and C2 columns.
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前年）のうち所得金額及び純損失の金額（前年）のうち所得金額（前年）</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>課税留保金額（前年）超過税額</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額（前年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_A2_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white special-loss set for group 2; its columns are not linked to group 1's
                ' A1, B1 and C1.
                Return Me._Krks_wht_tktihjsigitktijnsnshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額（前年）のうち所得金額及び純損失の金額（前年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_B2_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_C2_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（所得金額）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_A2_kngk", Storage:="_Hsijsnst_aosr_shtkzh_A2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Income side of the unrecovered group-2 amount; B2 holds the timber side and C2
                ' the total.
                Return Me._Hsijsnst_aosr_shtkzh_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_A2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_A2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（山林）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_B2_kngk", Storage:="_Hsijsnst_aosr_shtkzh_B2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_B2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_B2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（計）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_C2_kngk", Storage:="_Hsijsnst_aosr_shtkzh_C2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' With A2 at 120,000 and B2 at 30,000, this returns whatever was last set, not
                ' 150,000, until a caller assigns the total.
                Return Me._Hsijsnst_aosr_shtkzh_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_C2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_C2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（所得金額）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_A2_kngk", Storage:="_Hsijsnst_aosr_A2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the income-side carried amount for group 2; this is not linked to
                ' Hsijsnst_aosr_A1_kngk.
                Return Me._Hsijsnst_aosr_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_A2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_A2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（山林）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_B2_kngk", Storage:="_Hsijsnst_aosr_B2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_B2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_B2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（計）（前年）</summary>
        <Column(Name:="hsijsnst_aosr_C2_kngk", Storage:="_Hsijsnst_aosr_C2_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' A total stored as assigned, like C2 of the shtkzh set above; setting A2 or B2
                ' leaves it as it was.
                Return Me._Hsijsnst_aosr_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_C2_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_C2_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）（前年）</summary>
        <Column(Name:="krks_zts_snshts_A2_kngk", Storage:="_Krks_zts_snshts_A2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Unlike group 1, this amount has a C2 total in group 2; the three columns are
                ' still set independently.
                Return Me._Krks_zts_snshts_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_A2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）（前年）</summary>
        <Column(Name:="krks_zts_snshts_B2_kngk", Storage:="_Krks_zts_snshts_B2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_B2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（計）（前年）</summary>
        <Column(Name:="krks_zts_snshts_C2_kngk", Storage:="_Krks_zts_snshts_C2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Stored as assigned like every C column. The summary's total is not computed from
                ' A2 and B2 here.
                If Me._Krks_zts_snshts_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_C2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額（所得金額）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_A2_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_A2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' First of the shtkzh set for group 2; the summaries for A2 and B2 name different
                ' restrictions, as in group 1.
                Return Me._Krks_zts_snshts_tkti_shtkzh_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_A2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の計算上控除しきれない部分の金額（山林）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_B2_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_B2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_B2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額（計）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_C2_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_C2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_C2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額（所得金額）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_A2_kngk", Storage:="_Krks_zts_snshts_tkti_A2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_A2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_A2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_A2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_A2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_A2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_A2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の金額（山林）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_B2_kngk", Storage:="_Krks_zts_snshts_tkti_B2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_B2_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_B2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_B2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_B2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_B2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_B2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額（計）（前年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_C2_kngk", Storage:="_Krks_zts_snshts_tkti_C2_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_C2_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Closes group 2. Group 3 that follows repeats the same layout with the digit 3,
                ' in its own columns.
                Return Me._Krks_zts_snshts_tkti_C2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_C2_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_C2_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_C2_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_C2_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越損失年度</summary>
        <Column(Name:="krks_3dan_yy", Storage:="_Krks_3dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_3dan_yy() As String
            Get
                Return Me._Krks_3dan_yy
            End Get
            Set(ByVal value As String)
                ' First label of carry-forward group 3, with the digit 3 in every name; the
                ' summaries there say the year before the previous one. The column set parallels
                ' group 2.
                If String.Equals(Me._Krks_3dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_3dan_yy = value
                    Me.SendPropertyChanged("Krks_3dan_yy")
                End If
            End Set
        End Property
        Private _Krks_3dan_yy As String

        ''' <summary>繰越ブルー損失年度</summary>
        <Column(Name:="krks_blu_3dan_yy", Storage:="_Krks_blu_3dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_3dan_yy() As String
            Get
                ' Returns the blue label for group 3, separate from the labels of groups 1, 2 and
                ' 4nen.
                Return Me._Krks_blu_3dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_blu_3dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_3dan_yy = value
                    Me.SendPropertyChanged("Krks_blu_3dan_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_3dan_yy As String

        ''' <summary>繰越ホワイト損失年度</summary>
        <Column(Name:="krks_wht_3dan_yy", Storage:="_Krks_wht_3dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_3dan_yy() As String
            Get
                Return Me._Krks_wht_3dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_3dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_3dan_yy = value
                    Me.SendPropertyChanged("Krks_wht_3dan_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_3dan_yy As String

        ''' <summary>繰越ブルー１号特別所得純損失年度</summary>
        <Column(Name:="krks_blu_jnsn_3dan_yy", Storage:="_Krks_blu_jnsn_3dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_jnsn_3dan_yy() As String
            Get
                Return Me._Krks_blu_jnsn_3dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_blu_jnsn_3dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_jnsn_3dan_yy = value
                    Me.SendPropertyChanged("Krks_blu_jnsn_3dan_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_jnsn_3dan_yy As String

        ''' <summary>繰越ホワイト特別所得純損失年度</summary>
        <Column(Name:="krks_wht_tktijnsn_3dan_yy", Storage:="_Krks_wht_tktijnsn_3dan_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_tktijnsn_3dan_yy() As String
            Get
                Return Me._Krks_wht_tktijnsn_3dan_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_tktijnsn_3dan_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktijnsn_3dan_yy = value
                    Me.SendPropertyChanged("Krks_wht_tktijnsn_3dan_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_tktijnsn_3dan_yy As String

        ''' <summary>繰越ブルー山林の所得金額（前々年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_A3_kngk", Storage:="_Krks_blu_sanrinigi_snshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The group-3 counterpart of the A2 column in group 2. No shifting of amounts
                ' between groups happens in this class.
                Return Me._Krks_blu_sanrinigi_snshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前々年）のうち所得金額及び純損失の金額（前々年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_B3_kngk", Storage:="_Krks_blu_sanrinigi_snshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_snshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前々年）</summary>
        <Column(Name:="krks_blu_sanrinigi_snshts_C3_kngk", Storage:="_Krks_blu_sanrinigi_snshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_snshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_snshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_snshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_snshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_snshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_snshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前々年）のうち課税留保金額</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The blue ykngitu set for group 3, parallel to the one in group 2 and held in its
                ' own columns.
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー山林の所得金額（前々年）のうち所得金額及び純損失の金額（前々年）のうち所得金額（前々年）</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>課税留保金額（前々年）超過税額</summary>
        <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失（前々年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_A3_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The blue special-loss set for group 3, with A3, B3 and C3 set independently.
                Return Me._Krks_blu_tktihjsigijnsnshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失（前々年）のうち所得金額及び純損失の金額（前々年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_B3_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前々年）</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_C3_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額（前々年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_A3_kngk", Storage:="_Krks_wht_hendshtk_snshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white variable-income set for group 3 keeps the C3 column that group 2
                ' introduced.
                Return Me._Krks_wht_hendshtk_snshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト変動所得純損失金額（前々年）のうち所得金額及び純損失の金額（前々年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_B3_kngk", Storage:="_Krks_wht_hendshtk_snshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_hendshtk_snshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前々年）</summary>
        <Column(Name:="krks_wht_hendshtk_snshts_C3_kngk", Storage:="_Krks_wht_hendshtk_snshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_wht_hendshtk_snshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_hendshtk_snshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_hendshtk_snshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_hendshtk_snshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_hendshtk_snshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_hendshtk_snshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前々年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_A3_kngk", Storage:="_Krks_wht_sanrinigi_snshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前々年）のうち所得金額及び純損失の金額（前々年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_B3_kngk", Storage:="_Krks_wht_sanrinigi_snshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前々年）</summary>
        <Column(Name:="krks_wht_sanrinigi_snshts_C3_kngk", Storage:="_Krks_wht_sanrinigi_snshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_snshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_snshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_snshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_snshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_snshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_snshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前々年）のうち課税留保金額</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The white ykngitu set for group 3; its C3 summary wording matches the blue one,
                ' so the column name decides which is which.
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト山林の所得金額（前々年）のうち所得金額及び純損失の金額（前々年）のうち所得金額（前々年）</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>課税留保金額（前々年）超過税額</summary>
        <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額（前々年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_A3_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額（前々年）のうち所得金額及び純損失の金額（前々年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_B3_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>損失額（前々年）</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_C3_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（所得金額）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_A3_kngk", Storage:="_Hsijsnst_aosr_shtkzh_A3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Income side of the unrecovered amount for group 3; B3 and C3 follow and are set
                ' separately.
                Return Me._Hsijsnst_aosr_shtkzh_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_A3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_A3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（山林）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_B3_kngk", Storage:="_Hsijsnst_aosr_shtkzh_B3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_B3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_B3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（計）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_C3_kngk", Storage:="_Hsijsnst_aosr_shtkzh_C3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_C3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_C3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（所得金額）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_A3_kngk", Storage:="_Hsijsnst_aosr_A3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_A3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_A3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（山林）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_B3_kngk", Storage:="_Hsijsnst_aosr_B3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_B3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_B3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（計）（前々年）</summary>
        <Column(Name:="hsijsnst_aosr_C3_kngk", Storage:="_Hsijsnst_aosr_C3_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' With A3 at 60,000 and B3 at 15,000, this keeps its previous value until a caller
                ' assigns 75,000.
                Return Me._Hsijsnst_aosr_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_C3_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_C3_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_A3_kngk", Storage:="_Krks_zts_snshts_A3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_A3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_B3_kngk", Storage:="_Krks_zts_snshts_B3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_B3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（計）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_C3_kngk", Storage:="_Krks_zts_snshts_C3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' A caller filling this as A3 plus B3 gets Nothing when either is unset: 40,000
                ' plus Nothing gives Nothing, not 40,000.
                Return Me._Krks_zts_snshts_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_C3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額（所得金額）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_A3_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_A3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_A3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の計算上控除しきれない部分の金額（山林）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_B3_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_B3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_B3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の計算上控除しきれない部分の金額（計）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_C3_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_C3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_C3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_C3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額（所得金額）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_A3_kngk", Storage:="_Krks_zts_snshts_tkti_A3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_A3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_A3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_A3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_A3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_A3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_A3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（非居住者等総合課税の対象所得に限る。）の金額（山林）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_B3_kngk", Storage:="_Krks_zts_snshts_tkti_B3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_B3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_B3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_B3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_B3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_B3_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_B3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額のうち特定の場所に係る所得の金額（調整国内源泉所得に限る。）の金額（計）（前々年）</summary>
        <Column(Name:="krks_zts_snshts_tkti_C3_kngk", Storage:="_Krks_zts_snshts_tkti_C3_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_C3_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_C3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_C3_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_C3_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_C3_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Last column of group 3; the H23 columns that follow carry no group digit.
        ''' </summary>
        Private _Krks_zts_snshts_tkti_C3_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk", Storage:="_H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk", DbType:="Money")> _
        Public Property H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' All six H23 properties share the same summary. The blu or wht prefix and the A,
                ' B or C letter in the column name are the only way to tell them apart.
                If Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk = value
                    Me.SendPropertyChanged("H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk")
                End If
            End Set
        End Property
        Private _H23blu_yokengaito_junsonshitsu_sanrin_igai_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk", Storage:="_H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk", DbType:="Money")> _
        Public Property H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk = value
                    Me.SendPropertyChanged("H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk")
                End If
            End Set
        End Property
        Private _H23blu_yokengaito_junsonshitsu_sanrin_igai_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk", Storage:="_H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk", DbType:="Money")> _
        Public Property H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The blu H23 set has A, B and C with no digit. C is not derived from A and B
                ' here.
                Return Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk = value
                    Me.SendPropertyChanged("H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk")
                End If
            End Set
        End Property
        Private _H23blu_yokengaito_junsonshitsu_sanrin_igai_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk", Storage:="_H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk", DbType:="Money")> _
        Public Property H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The wht H23 set differs from the blu set in its column stem as well as its
                ' prefix, tokuteijunsonshitsu against junsonshitsu, and has its own A, B and C.
                Return Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk = value
                    Me.SendPropertyChanged("H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk")
                End If
            End Set
        End Property
        Private _H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk", Storage:="_H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk", DbType:="Money")> _
        Public Property H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk = value
                    Me.SendPropertyChanged("H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk")
                End If
            End Set
        End Property
        Private _H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>平成２３年条約適用分所得税別</summary>
        <Column(Name:="h23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk", Storage:="_H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk", DbType:="Money")> _
        Public Property H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk = value
                    Me.SendPropertyChanged("H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk")
                End If
            End Set
        End Property
        Private _H23wht_yokengaito_tokuteijunsonshitsu_sanrin_igai_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越損失年度</summary>
        <Column(Name:="krks_4nen_yy", Storage:="_Krks_4nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_4nen_yy() As String
            Get
                Return Me._Krks_4nen_yy
            End Get
            Set(ByVal value As String)
                ' The 4nen group uses the letters A, B and C without a digit. Its summaries repeat
                ' wording used for differently named columns in groups 1 to 3, so match by column
                ' name.
                If String.Equals(Me._Krks_4nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_4nen_yy = value
                    Me.SendPropertyChanged("Krks_4nen_yy")
                End If
            End Set
        End Property
        Private _Krks_4nen_yy As String

        ''' <summary>繰越ブルー損失年度</summary>
        <Column(Name:="krks_blu_4nen_yy", Storage:="_Krks_blu_4nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_4nen_yy() As String
            Get
                ' Returns the blue label for the 4nen group, stored apart from the labels of
                ' groups 1 to 3.
                Return Me._Krks_blu_4nen_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_blu_4nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_4nen_yy = value
                    Me.SendPropertyChanged("Krks_blu_4nen_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_4nen_yy As String

        ''' <summary>繰越ホワイト損失年度</summary>
        <Column(Name:="krks_wht_4nen_yy", Storage:="_Krks_wht_4nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_4nen_yy() As String
            Get
                Return Me._Krks_wht_4nen_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_4nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_4nen_yy = value
                    Me.SendPropertyChanged("Krks_wht_4nen_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_4nen_yy As String

        ''' <summary>繰越ブルー特別所得純損失金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_4nen_A_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_4nen_A_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The 4nen special-loss set has A, B and C for both blue and white, while the 5nen
                ' group below keeps only A and B.
                Return Me._Krks_blu_tktihjsigijnsnshts_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_4nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額で差し引かれる金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_4nen_B_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_4nen_B_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_4nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額で控除しきれない金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_4nen_C_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_4nen_C_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Its summary calls this the amount not deducted, but it is stored rather than
                ' computed: with A at 900,000 and B at 600,000, it holds 300,000 only once a
                ' caller sets it.
                Return Me._Krks_blu_tktihjsigijnsnshts_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_4nen_C_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額で差し引かれる金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額で控除しきれない金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_4nen_A_kngk", Storage:="_Hsijsnst_aosr_shtkzh_4nen_A_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Income side of the unrecovered 4nen amount; B and C follow and are set
                ' independently.
                Return Me._Hsijsnst_aosr_shtkzh_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_4nen_A_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_4nen_B_kngk", Storage:="_Hsijsnst_aosr_shtkzh_4nen_B_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_4nen_B_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（計）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_4nen_C_kngk", Storage:="_Hsijsnst_aosr_shtkzh_4nen_C_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_4nen_C_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_4nen_A_kngk", Storage:="_Hsijsnst_aosr_4nen_A_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns the income-side carried amount for the 4nen group, not linked to the
                ' numbered groups above.
                Return Me._Hsijsnst_aosr_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_4nen_A_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_4nen_B_kngk", Storage:="_Hsijsnst_aosr_4nen_B_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_4nen_B_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（計）</summary>
        <Column(Name:="hsijsnst_aosr_4nen_C_kngk", Storage:="_Hsijsnst_aosr_4nen_C_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_4nen_C_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_4nen_A_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Its summary matches the one on Krks_zts_snshts_tkti_4nen_A_kngk below. The
                ' column names differ by their shtkzh part, which is the only reliable way to tell
                ' them apart.
                Return Me._Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_4nen_B_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（計）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_4nen_C_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_4nen_A_kngk", Storage:="_Krks_zts_snshts_tkti_4nen_A_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_4nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_4nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_4nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_4nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_4nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_4nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_4nen_B_kngk", Storage:="_Krks_zts_snshts_tkti_4nen_B_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_4nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_4nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_4nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_4nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_4nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_4nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（計）</summary>
        <Column(Name:="krks_zts_snshts_tkti_4nen_C_kngk", Storage:="_Krks_zts_snshts_tkti_4nen_C_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_4nen_C_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' A total stored as assigned; A and B of this set are not added into it.
                Return Me._Krks_zts_snshts_tkti_4nen_C_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_4nen_C_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_4nen_C_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_4nen_C_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_4nen_C_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー損失年度</summary>
        <Column(Name:="krks_5nen_yy", Storage:="_Krks_5nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_5nen_yy() As String
            Get
                Return Me._Krks_5nen_yy
            End Get
            Set(ByVal value As String)
                ' Like the other *_yy columns this is NChar(2) text, whatever its summary says.
                ' The same applies to Krks_blu_5nen_yy, whose summary describes an amount.
                If String.Equals(Me._Krks_5nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_5nen_yy = value
                    Me.SendPropertyChanged("Krks_5nen_yy")
                End If
            End Set
        End Property
        Private _Krks_5nen_yy As String

        ''' <summary>繰越ブルー特別所得純損失</summary>
        <Column(Name:="krks_blu_5nen_yy", Storage:="_Krks_blu_5nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_blu_5nen_yy() As String
            Get
                Return Me._Krks_blu_5nen_yy
            End Get
            Set(ByVal value As String)
                ' NChar(2) text like the other year labels, stored and compared as a string.
                If String.Equals(Me._Krks_blu_5nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_5nen_yy = value
                    Me.SendPropertyChanged("Krks_blu_5nen_yy")
                End If
            End Set
        End Property
        Private _Krks_blu_5nen_yy As String

        ''' <summary>繰越ホワイトホワイト損失年度</summary>
        <Column(Name:="krks_wht_5nen_yy", Storage:="_Krks_wht_5nen_yy", DbType:="NChar(2)")> _
        Public Property Krks_wht_5nen_yy() As String
            Get
                ' Returns the white label for the 5nen group, NChar(2) text like the other labels.
                Return Me._Krks_wht_5nen_yy
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_wht_5nen_yy, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_5nen_yy = value
                    Me.SendPropertyChanged("Krks_wht_5nen_yy")
                End If
            End Set
        End Property
        Private _Krks_wht_5nen_yy As String

        ''' <summary>繰越ブルー特別所得純損失金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_5nen_A_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_5nen_A_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' The 5nen group has A and B columns but no C column for any of its amounts,
                ' unlike the 4nen group above.
                Return Me._Krks_blu_tktihjsigijnsnshts_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_5nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ブルー特別所得純損失金額で差し引かれる金額</summary>
        <Column(Name:="krks_blu_tktihjsigijnsnshts_5nen_B_kngk", Storage:="_Krks_blu_tktihjsigijnsnshts_5nen_B_kngk", DbType:="Money")> _
        Public Property Krks_blu_tktihjsigijnsnshts_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_blu_tktihjsigijnsnshts_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_blu_tktihjsigijnsnshts_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_blu_tktihjsigijnsnshts_5nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_blu_tktihjsigijnsnshts_5nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_blu_tktihjsigijnsnshts_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越ホワイト特別所得純損失金額で差し引かれる金額</summary>
        <Column(Name:="krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk", Storage:="_Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk", DbType:="Money")> _
        Public Property Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_wht_tktihjsigitktijnsnshts_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_5nen_A_kngk", Storage:="_Hsijsnst_aosr_shtkzh_5nen_A_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Income side of the unrecovered 5nen amount. No total column exists for it, so
                ' code that needs one adds A and B itself.
                If Me._Hsijsnst_aosr_shtkzh_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_5nen_A_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>控除しきれない純損失の繰越控除額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_shtkzh_5nen_B_kngk", Storage:="_Hsijsnst_aosr_shtkzh_5nen_B_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_shtkzh_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_shtkzh_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_shtkzh_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_shtkzh_5nen_B_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_shtkzh_5nen_B_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_shtkzh_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（所得金額）</summary>
        <Column(Name:="hsijsnst_aosr_5nen_A_kngk", Storage:="_Hsijsnst_aosr_5nen_A_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_5nen_A_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>翌年以降へ繰り越される純損失の金額（山林）</summary>
        <Column(Name:="hsijsnst_aosr_5nen_B_kngk", Storage:="_Hsijsnst_aosr_5nen_B_kngk", DbType:="Money")> _
        Public Property Hsijsnst_aosr_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hsijsnst_aosr_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hsijsnst_aosr_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hsijsnst_aosr_5nen_B_kngk = value
                    Me.SendPropertyChanged("Hsijsnst_aosr_5nen_B_kngk")
                End If
            End Set
        End Property
        Private _Hsijsnst_aosr_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_5nen_A_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Shares its summary with Krks_zts_snshts_tkti_5nen_A_kngk below, so the column
                ' name tells the two apart.
                If Me._Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_shtkzh_5nen_B_kngk", Storage:="_Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_shtkzh_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（所得金額）</summary>
        <Column(Name:="krks_zts_snshts_tkti_5nen_A_kngk", Storage:="_Krks_zts_snshts_tkti_5nen_A_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_5nen_A_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_5nen_A_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_5nen_A_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_5nen_A_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_5nen_A_kngk")
                End If
            End Set
        End Property
        Private _Krks_zts_snshts_tkti_5nen_A_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>純損失の金額（総理大臣認定・災害損失を除く）（山林）</summary>
        <Column(Name:="krks_zts_snshts_tkti_5nen_B_kngk", Storage:="_Krks_zts_snshts_tkti_5nen_B_kngk", DbType:="Money")> _
        Public Property Krks_zts_snshts_tkti_5nen_B_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_zts_snshts_tkti_5nen_B_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_zts_snshts_tkti_5nen_B_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_zts_snshts_tkti_5nen_B_kngk = value
                    Me.SendPropertyChanged("Krks_zts_snshts_tkti_5nen_B_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Last of the 5nen columns, stored as assigned like the rest.
        ''' </summary>
        Private _Krks_zts_snshts_tkti_5nen_B_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>非農用地所得上場株式等所得</summary>
        <Column(Name:="hnnn_kbsk_jotshtk_sshk_snshts_kngk", Storage:="_Hnnn_kbsk_jotshtk_sshk_snshts_kngk", DbType:="Money")> _
        Public Property Hnnn_kbsk_jotshtk_sshk_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hnnn_kbsk_jotshtk_sshk_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The three Hnnn amounts are independent Money columns, each compared with the
                ' Decimal rules described for Jgy_22_jgyssn_snshts_kngk.
                If Me._Hnnn_kbsk_jotshtk_sshk_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hnnn_kbsk_jotshtk_sshk_snshts_kngk = value
                    Me.SendPropertyChanged("Hnnn_kbsk_jotshtk_sshk_snshts_kngk")
                End If
            End Set
        End Property
        Private _Hnnn_kbsk_jotshtk_sshk_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>非農一時所得債券所得</summary>
        <Column(Name:="hnnn_kbsk_hitoshtk_sshk_snshts_kngk", Storage:="_Hnnn_kbsk_hitoshtk_sshk_snshts_kngk", DbType:="Money")> _
        Public Property Hnnn_kbsk_hitoshtk_sshk_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Independent of the other two Hnnn amounts; setting it raises events under its
                ' own name only.
                Return Me._Hnnn_kbsk_hitoshtk_sshk_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hnnn_kbsk_hitoshtk_sshk_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hnnn_kbsk_hitoshtk_sshk_snshts_kngk = value
                    Me.SendPropertyChanged("Hnnn_kbsk_hitoshtk_sshk_snshts_kngk")
                End If
            End Set
        End Property
        Private _Hnnn_kbsk_hitoshtk_sshk_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>非農先物取引所得</summary>
        <Column(Name:="hnnn_sakimono_ztshtk_sshk_snshts_kngk", Storage:="_Hnnn_sakimono_ztshtk_sshk_snshts_kngk", DbType:="Money")> _
        Public Property Hnnn_sakimono_ztshtk_sshk_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Hnnn_sakimono_ztshtk_sshk_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Hnnn_sakimono_ztshtk_sshk_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Hnnn_sakimono_ztshtk_sshk_snshts_kngk = value
                    Me.SendPropertyChanged("Hnnn_sakimono_ztshtk_sshk_snshts_kngk")
                End If
            End Set
        End Property
        Private _Hnnn_sakimono_ztshtk_sshk_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>雑損失等の繰越額のうち差し引かれる金額</summary>
        <Column(Name:="ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk", Storage:="_Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk", DbType:="Money")> _
        Public Property Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk() As System.Nullable(Of System.Decimal)
            Get
                ' Returns an amount the class never computes from the carry-forward groups above;
                ' it holds what was last assigned.
                Return Me._Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk = value
                    Me.SendPropertyChanged("Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk")
                End If
            End Set
        End Property
        Private _Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越書式作成者表名</summary>
        <Column(Name:="krks_songi_ssn_mei", Storage:="_Krks_songi_ssn_mei", DbType:="NVarChar(10)")> _
        Public Property Krks_songi_ssn_mei() As String
            Get
                ' Nothing until set. NVarChar(10), like the name columns of the Eingy and Fdsn
                ' sections, with which it shares no value.
                Return Me._Krks_songi_ssn_mei
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_songi_ssn_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_ssn_mei = value
                    Me.SendPropertyChanged("Krks_songi_ssn_mei")
                End If
            End Set
        End Property
        Private _Krks_songi_ssn_mei As String

        ''' <summary>繰越書式最終元職名</summary>
        <Column(Name:="krks_songi_gnin_mei", Storage:="_Krks_songi_gnin_mei", DbType:="NVarChar(10)")> _
        Public Property Krks_songi_gnin_mei() As String
            Get
                Return Me._Krks_songi_gnin_mei
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_songi_gnin_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_gnin_mei = value
                    Me.SendPropertyChanged("Krks_songi_gnin_mei")
                End If
            End Set
        End Property
        Private _Krks_songi_gnin_mei As String

        ''' <summary>繰越書式末日年月</summary>
        <Column(Name:="krks_songi_date", Storage:="_Krks_songi_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Krks_songi_date() As System.Nullable(Of System.DateTime)
            Get
                ' Returns the date and time as loaded, with Kind Unspecified. It is not linked to
                ' Krks_songi_mm or Krks_songi_dd.
                Return Me._Krks_songi_date
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                ' Same UpdateCheck.Never treatment as the other date columns. A concurrent change
                ' here alone is not detected, and datetime rounding cannot raise a conflict.
                If Me._Krks_songi_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_date = value
                    Me.SendPropertyChanged("Krks_songi_date")
                End If
            End Set
        End Property
        Private _Krks_songi_date As System.Nullable(Of System.DateTime)

        ''' <summary>繰越書式末日月</summary>
        <Column(Name:="krks_songi_mm", Storage:="_Krks_songi_mm", DbType:="NChar(2)")> _
        Public Property Krks_songi_mm() As String
            Get
                Return Me._Krks_songi_mm
            End Get
            Set(ByVal value As String)
                ' Independent of Krks_songi_date, and space-padded to two characters when read
                ' back.
                If String.Equals(Me._Krks_songi_mm, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_mm = value
                    Me.SendPropertyChanged("Krks_songi_mm")
                End If
            End Set
        End Property
        Private _Krks_songi_mm As String

        ''' <summary>繰越書式末日日</summary>
        <Column(Name:="krks_songi_dd", Storage:="_Krks_songi_dd", DbType:="NChar(2)")> _
        Public Property Krks_songi_dd() As String
            Get
                ' Returns Nothing, the assigned text, or after a fresh read two-character padded
                ' text. Integer.Parse accepts "5 ", but comparing it as a string with "05" does
                ' not match.
                Return Me._Krks_songi_dd
            End Get
            Set(ByVal value As String)
                If String.Equals(Me._Krks_songi_dd, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_dd = value
                    Me.SendPropertyChanged("Krks_songi_dd")
                End If
            End Set
        End Property
        Private _Krks_songi_dd As String

        ''' <summary>繰越書式純損失金額</summary>
        <Column(Name:="krks_songi_kngk", Storage:="_Krks_songi_kngk", DbType:="Money")> _
        Public Property Krks_songi_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_songi_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Only equality is tested, so an amount that moves from 0 to Nothing counts as a
                ' change and one that moves from 10 to 10.00 does not.
                If Me._Krks_songi_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_kngk = value
                    Me.SendPropertyChanged("Krks_songi_kngk")
                End If
            End Set
        End Property
        Private _Krks_songi_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越書式変動所得純損失金額</summary>
        <Column(Name:="krks_songi_htn_kngk", Storage:="_Krks_songi_htn_kngk", DbType:="Money")> _
        Public Property Krks_songi_htn_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_songi_htn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_songi_htn_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_htn_kngk = value
                    Me.SendPropertyChanged("Krks_songi_htn_kngk")
                End If
            End Set
        End Property
        Private _Krks_songi_htn_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越書式純損失金額で差し引かれる金額</summary>
        <Column(Name:="krks_songi_sshk_kngk", Storage:="_Krks_songi_sshk_kngk", DbType:="Money")> _
        Public Property Krks_songi_sshk_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_songi_sshk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Setting this raises events under this name alone; Krks_songi_kngk and
                ' Krks_songi_htn_kngk keep their values.
                If Me._Krks_songi_sshk_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_songi_sshk_kngk = value
                    Me.SendPropertyChanged("Krks_songi_sshk_kngk")
                End If
            End Set
        End Property
        Private _Krks_songi_sshk_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越金額</summary>
        <Column(Name:="krks_ztsson_kngk", Storage:="_Krks_ztsson_kngk", DbType:="Money")> _
        Public Property Krks_ztsson_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_ztsson_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_ztsson_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_ztsson_kngk = value
                    Me.SendPropertyChanged("Krks_ztsson_kngk")
                End If
            End Set
        End Property
        Private _Krks_ztsson_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越特定損失所得税額</summary>
        <Column(Name:="krks_tkti_ztsson_shtkzh_kngk", Storage:="_Krks_tkti_ztsson_shtkzh_kngk", DbType:="Money")> _
        Public Property Krks_tkti_ztsson_shtkzh_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_tkti_ztsson_shtkzh_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' Stored as assigned; it is not derived from Krks_tkti_ztsson_kngk or from any
                ' other amount here.
                If Me._Krks_tkti_ztsson_shtkzh_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_tkti_ztsson_shtkzh_kngk = value
                    Me.SendPropertyChanged("Krks_tkti_ztsson_shtkzh_kngk")
                End If
            End Set
        End Property
        Private _Krks_tkti_ztsson_shtkzh_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越特定損失金額</summary>
        <Column(Name:="krks_tkti_ztsson_kngk", Storage:="_Krks_tkti_ztsson_kngk", DbType:="Money")> _
        Public Property Krks_tkti_ztsson_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_tkti_ztsson_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_tkti_ztsson_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_tkti_ztsson_kngk = value
                    Me.SendPropertyChanged("Krks_tkti_ztsson_kngk")
                End If
            End Set
        End Property
        Private _Krks_tkti_ztsson_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越上記に係る損失の特例</summary>
        <Column(Name:="krks_jot_snshts_kngk", Storage:="_Krks_jot_snshts_kngk", DbType:="Money")> _
        Public Property Krks_jot_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_jot_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                If Me._Krks_jot_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_jot_snshts_kngk = value
                    Me.SendPropertyChanged("Krks_jot_snshts_kngk")
                End If
            End Set
        End Property
        Private _Krks_jot_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>繰越再差引所得金額</summary>
        <Column(Name:="krks_sakimono_snshts_kngk", Storage:="_Krks_sakimono_snshts_kngk", DbType:="Money")> _
        Public Property Krks_sakimono_snshts_kngk() As System.Nullable(Of System.Decimal)
            Get
                Return Me._Krks_sakimono_snshts_kngk
            End Get
            Set(ByVal value As System.Nullable(Of System.Decimal))
                ' The last Money column in the class, under the same Nothing and scale rules as
                ' the rest.
                If Me._Krks_sakimono_snshts_kngk.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Krks_sakimono_snshts_kngk = value
                    Me.SendPropertyChanged("Krks_sakimono_snshts_kngk")
                End If
            End Set
        End Property
        Private _Krks_sakimono_snshts_kngk As System.Nullable(Of System.Decimal)

        ''' <summary>復興増額税適用期間指定申請書出力年月日</summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As System.Nullable(Of System.DateTime)
            Get
                ' The value can include a time of day. Assigning DateTime.Now twice a moment apart
                ' counts as a change each time because the ticks differ, while assigning the .Date
                ' of each gives equal values and raises nothing the second time.
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                ' Also excluded from the concurrency check, so two sessions writing this date at
                ' the same time do not conflict; the later write wins.
                If Me._Sishksn_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property
        Private _Sishksn_date As System.Nullable(Of System.DateTime)

        ''' <summary>復興増額税適用期間指定申請書出力者所属名／氏名</summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                ' Returns Nothing until set. Its summary puts an affiliation and a name in this
                ' one column, so any split between them is left to callers.
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' NVarChar(40), wider than the other name columns. Nothing in the setter enforces
                ' the limit.
                If String.Equals(Me._Sishksnusr_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property
        ''' <summary>
        ''' The last field of the class. A new column needs a property, a backing field and a
        ''' matching Storage string in the same pattern, with the literal passed to
        ''' SendPropertyChanged equal to the property name.
        ''' </summary>
        Private _Sishksnusr_mei As String

#End Region

    End Class

End Namespace
