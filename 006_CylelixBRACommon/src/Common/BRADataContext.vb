' Exposes the BRADB database through LINQ to SQL as a DataContext whose read-only properties each
' return the Table(Of T) for one mapped entity class. A caller builds a context with one of the
' constructors, then reads or changes rows through these properties. The same instance writes
' every queued change back with SubmitChanges. Each property goes through GetTable, so the tables,
' change tracking and identity cache all live in that one context object. Mapping metadata comes
' from the attributes on the entity classes, read through one shared AttributeMappingSource,
' unless a constructor is given a different source.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
    ''' <summary>
    ''' The Database attribute puts the name BRADB into the mapping model, and LINQ to SQL uses it
    ''' when the connection itself names no database, as with CreateDatabase. As a DataContext, an
    ''' instance tracks every entity it loads or is told to insert or delete. It is meant for one
    ''' unit of work on one thread and should be disposed once that work is done.
    ''' </summary>
    <Database([Name]:="BRADB")> _
    Public Class BRADataContext
        Inherits DataContext

        ''' <summary>
        ''' Shared by all instances because a MappingSource caches the meta model it builds for a
        ''' context type. The first context built pays for reflecting over the entity attributes,
        ''' and every later one reuses that model. A new AttributeMappingSource per context would
        ''' repeat that work on every construction. Only the two constructors that take no mapping
        ''' source read this field.
        ''' </summary>
        Private Shared mappingSource As MappingSource = New AttributeMappingSource()

        ''' <summary>
        ''' The string goes straight to DataContext, which accepts either a connection string or a
        ''' database file path. In that case the context builds its own connection and opens it
        ''' while a query or SubmitChanges runs.
        ''' </summary>
        Public Sub New(connection As String)
            MyBase.New(connection, mappingSource)
        End Sub

        ''' <summary>
        ''' Passing an existing connection selects this overload over the string one. Example: a
        ''' SqlConnection implements IDbConnection, so New BRADataContext(cn) lands here, and every
        ''' query and SubmitChanges then runs on cn instead of a connection the context builds. The
        ''' mapping still comes from the shared attribute source.
        ''' </summary>
        Public Sub New(connection As System.Data.IDbConnection)
            MyBase.New(connection, mappingSource)
        End Sub

        ''' <summary>
        ''' The parameter named mappingSource hides the shared field of the same name, so MyBase.New
        ''' receives the caller's source, not the attribute mapping. Example: passing
        ''' XmlMappingSource.FromXml(xml) lets an external mapping decide table and column names
        ''' while the entity classes stay unchanged. Passing Nothing is not replaced by the shared
        ''' field.
        ''' </summary>
        Public Sub New(connection As String, mappingSource As MappingSource)
            MyBase.New(connection, mappingSource)
        End Sub

        ''' <summary>
        ''' Combines the two choices above: an existing connection plus a caller-supplied mapping
        ''' source, with the parameter again hiding the shared field. Whatever mapping is supplied
        ''' must map each entity type used by the properties below, or the matching GetTable call
        ''' fails.
        ''' </summary>
        Public Sub New(connection As System.Data.IDbConnection, mappingSource As MappingSource)
            MyBase.New(connection, mappingSource)
        End Sub

        ''' <summary>
        ''' Every property below follows this pattern: a read-only wrapper around GetTable for the
        ''' entity class of the same name. Reading the property runs no SQL. A query built on the
        ''' returned table executes only when it is enumerated or when an operator such as First or
        ''' Count forces it.
        ''' </summary>
        Public ReadOnly Property T000_khnjh() As Table(Of T000_khnjh)
            Get
                ' GetTable returns the Table(Of T) the context keeps for T. It creates that table
                ' on the first request and returns the same instance afterwards, so repeated reads
                ' of the property share one tracking state. It throws InvalidOperationException
                ' when T is not mapped as a table by the mapping source in use.
                Return Me.GetTable(Of T000_khnjh)()
            End Get
        End Property

        ''' <summary>
        ''' Rows read through this table are identity-cached by primary key within one context.
        ''' Querying the same key twice returns the same object, and edits to that object are
        ''' tracked until SubmitChanges.
        ''' </summary>
        Public ReadOnly Property T001_swk() As Table(Of T001_swk)
            Get
                Return Me.GetTable(Of T001_swk)()
            End Get
        End Property

        ''' <summary>
        ''' InsertOnSubmit and DeleteOnSubmit, on this or any other table, only queue the change.
        ''' Nothing reaches the database until SubmitChanges is called on this same context
        ''' instance, and GetChangeSet shows what is pending before then.
        ''' </summary>
        Public ReadOnly Property T002_knjkmk() As Table(Of T002_knjkmk)
            Get
                Return Me.GetTable(Of T002_knjkmk)()
            End Get
        End Property

        ''' <summary>
        ''' This context does not track entities loaded by another BRADataContext. To save changes
        ''' to such an entity through this table, first pass it to Attach on this table.
        ''' </summary>
        Public ReadOnly Property T003_swkjr() As Table(Of T003_swkjr)
            Get
                Return Me.GetTable(Of T003_swkjr)()
            End Get
        End Property

        ''' <summary>
        ''' SubmitChanges writes the pending changes of every table, this one included, in one call.
        ''' When no transaction is already in effect it opens one, so a failure on one row also
        ''' undoes the rows written earlier in that call.
        ''' </summary>
        Public ReadOnly Property T004_tkyjr() As Table(Of T004_tkyjr)
            Get
                Return Me.GetTable(Of T004_tkyjr)()
            End Get
        End Property

        ''' <summary>
        ''' Updates to rows read here are checked against the values first loaded, as the column
        ''' mapping's update-check settings direct. If the row changed in the database in the
        ''' meantime, SubmitChanges raises ChangeConflictException and the caller must choose how to
        ''' resolve it.
        ''' </summary>
        Public ReadOnly Property T005_mnnyryk() As Table(Of T005_mnnyryk)
            Get
                Return Me.GetTable(Of T005_mnnyryk)()
            End Get
        End Property

        ''' <summary>
        ''' Set the context's Log property to a TextWriter before querying this or any table to see
        ''' the SQL that LINQ to SQL generates. That shows exactly what a query sends.
        ''' </summary>
        Public ReadOnly Property T006_cd() As Table(Of T006_cd)
            Get
                Return Me.GetTable(Of T006_cd)()
            End Get
        End Property

        ''' <summary>
        ''' For read-only work, set ObjectTrackingEnabled to False before the first query through
        ''' any table. The context then skips identity and change tracking, but SubmitChanges can no
        ''' longer be used on it.
        ''' </summary>
        Public ReadOnly Property T008_kjbn() As Table(Of T008_kjbn)
            Get
                Return Me.GetTable(Of T008_kjbn)()
            End Get
        End Property

        ''' <summary>
        ''' A long-lived context can return stale values from this table after another process
        ''' changes the rows, because a repeated query hands back the cached objects. A fresh
        ''' context per unit of work, or a call to Refresh, loads current values.
        ''' </summary>
        Public ReadOnly Property T009_nyryklock() As Table(Of T009_nyryklock)
            Get
                Return Me.GetTable(Of T009_nyryklock)()
            End Get
        End Property

        Public ReadOnly Property T010_swksysskj() As Table(Of T010_swksysskj)
            Get
                Return Me.GetTable(Of T010_swksysskj)()
            End Get
        End Property

        Public ReadOnly Property T012_nnjhkkmk() As Table(Of T012_nnjhkkmk)
            Get
                Return Me.GetTable(Of T012_nnjhkkmk)()
            End Get
        End Property

        Public ReadOnly Property T013_skkymnnyryk() As Table(Of T013_skkymnnyryk)
            Get
                Return Me.GetTable(Of T013_skkymnnyryk)()
            End Get
        End Property

        Public ReadOnly Property T014_zeikubun_seigyo() As Table(Of T014_zeikubun_seigyo)
            Get
                Return Me.GetTable(Of T014_zeikubun_seigyo)()
            End Get
        End Property

        Public ReadOnly Property T020_sdfver() As Table(Of T020_sdfver)
            Get
                Return Me.GetTable(Of T020_sdfver)()
            End Get
        End Property

        Public ReadOnly Property T021_keigen_seigyo() As Table(Of T021_keigen_seigyo)
            Get
                Return Me.GetTable(Of T021_keigen_seigyo)()
            End Get
        End Property

        Public ReadOnly Property T022_etax_basic_info() As Table(Of T022_etax_basic_info)
            Get
                Return Me.GetTable(Of T022_etax_basic_info)()
            End Get
        End Property

        Public ReadOnly Property T023_denchou_tekiyou_info() As Table(Of T023_denchou_tekiyou_info)
            Get
                Return Me.GetTable(Of T023_denchou_tekiyou_info)()
            End Get
        End Property

        Public ReadOnly Property T024_shidou_soudan_memo_info() As Table(Of T024_shidou_soudan_memo_info)
            Get
                Return Me.GetTable(Of T024_shidou_soudan_memo_info)()
            End Get
        End Property

        ''' <summary>
        ''' A query that joins this table with another property of the same context becomes one SQL
        ''' statement. Mixing tables from two different context instances in one query is not
        ''' supported and fails when the query runs.
        ''' </summary>
        Public ReadOnly Property T100_asnkst() As Table(Of T100_asnkst)
            Get
                Return Me.GetTable(Of T100_asnkst)()
            End Get
        End Property

        Public ReadOnly Property T101_ksn1ipn() As Table(Of T101_ksn1ipn)
            Get
                Return Me.GetTable(Of T101_ksn1ipn)()
            End Get
        End Property

        Public ReadOnly Property T102_ksn2ipn() As Table(Of T102_ksn2ipn)
            Get
                Return Me.GetTable(Of T102_ksn2ipn)()
            End Get
        End Property

        Public ReadOnly Property T103_ksn3ipn() As Table(Of T103_ksn3ipn)
            Get
                Return Me.GetTable(Of T103_ksn3ipn)()
            End Get
        End Property

        Public ReadOnly Property T104_ksn4ipn() As Table(Of T104_ksn4ipn)
            Get
                Return Me.GetTable(Of T104_ksn4ipn)()
            End Get
        End Property

        Public ReadOnly Property T105_ksn1ngy() As Table(Of T105_ksn1ngy)
            Get
                Return Me.GetTable(Of T105_ksn1ngy)()
            End Get
        End Property

        Public ReadOnly Property T106_ksn2ngy() As Table(Of T106_ksn2ngy)
            Get
                Return Me.GetTable(Of T106_ksn2ngy)()
            End Get
        End Property

        Public ReadOnly Property T107_ksn3ngy() As Table(Of T107_ksn3ngy)
            Get
                Return Me.GetTable(Of T107_ksn3ngy)()
            End Get
        End Property

        Public ReadOnly Property T108_ksn4ngy() As Table(Of T108_ksn4ngy)
            Get
                Return Me.GetTable(Of T108_ksn4ngy)()
            End Get
        End Property

        Public ReadOnly Property T109_ksn1fdsn() As Table(Of T109_ksn1fdsn)
            Get
                Return Me.GetTable(Of T109_ksn1fdsn)()
            End Get
        End Property

        Public ReadOnly Property T110_ksn2fdsn() As Table(Of T110_ksn2fdsn)
            Get
                Return Me.GetTable(Of T110_ksn2fdsn)()
            End Get
        End Property

        Public ReadOnly Property T111_ksn3fdsn() As Table(Of T111_ksn3fdsn)
            Get
                Return Me.GetTable(Of T111_ksn3fdsn)()
            End Get
        End Property

        Public ReadOnly Property T112_ksn4fdsn() As Table(Of T112_ksn4fdsn)
            Get
                Return Me.GetTable(Of T112_ksn4fdsn)()
            End Get
        End Property

        Public ReadOnly Property T113_fdsnuwk() As Table(Of T113_fdsnuwk)
            Get
                Return Me.GetTable(Of T113_fdsnuwk)()
            End Get
        End Property

        Public ReadOnly Property T114_gnkssn() As Table(Of T114_gnkssn)
            Get
                Return Me.GetTable(Of T114_gnkssn)()
            End Get
        End Property

        Public ReadOnly Property T115_gnkknr() As Table(Of T115_gnkknr)
            Get
                Return Me.GetTable(Of T115_gnkknr)()
            End Get
        End Property

        Public ReadOnly Property T116_gnksrtknr() As Table(Of T116_gnksrtknr)
            Get
                Return Me.GetTable(Of T116_gnksrtknr)()
            End Get
        End Property

        Public ReadOnly Property T117_gnkssnsysskj() As Table(Of T117_gnkssnsysskj)
            Get
                Return Me.GetTable(Of T117_gnkssnsysskj)()
            End Get
        End Property

        Public ReadOnly Property T118_jdychuwk() As Table(Of T118_jdychuwk)
            Get
                Return Me.GetTable(Of T118_jdychuwk)()
            End Get
        End Property

        Public ReadOnly Property T119_uragkngk() As Table(Of T119_uragkngk)
            Get
                Return Me.GetTable(Of T119_uragkngk)()
            End Get
        End Property

        Public ReadOnly Property T120_sirkngk() As Table(Of T120_sirkngk)
            Get
                Return Me.GetTable(Of T120_sirkngk)()
            End Get
        End Property

        ''' <summary>
        ''' Methods that LINQ to SQL cannot translate to SQL throw NotSupportedException when the
        ''' query runs, not when it is built. Calling AsEnumerable first makes the rest of the query
        ''' run in memory on the rows already fetched.
        ''' </summary>
        Public ReadOnly Property T200_snkb1() As Table(Of T200_snkb1)
            Get
                Return Me.GetTable(Of T200_snkb1)()
            End Get
        End Property

        Public ReadOnly Property T201_snkb2() As Table(Of T201_snkb2)
            Get
                Return Me.GetTable(Of T201_snkb2)()
            End Get
        End Property

        Public ReadOnly Property T202_synkngksytkngk() As Table(Of T202_synkngksytkngk)
            Get
                Return Me.GetTable(Of T202_synkngksytkngk)()
            End Get
        End Property

        Public ReadOnly Property T203_sytkj1() As Table(Of T203_sytkj1)
            Get
                Return Me.GetTable(Of T203_sytkj1)()
            End Get
        End Property

        Public ReadOnly Property T204_sytkj2() As Table(Of T204_sytkj2)
            Get
                Return Me.GetTable(Of T204_sytkj2)()
            End Get
        End Property

        Public ReadOnly Property T205_snkb41() As Table(Of T205_snkb41)
            Get
                Return Me.GetTable(Of T205_snkb41)()
            End Get
        End Property

        Public ReadOnly Property T206_snkb42() As Table(Of T206_snkb42)
            Get
                Return Me.GetTable(Of T206_snkb42)()
            End Get
        End Property

        Public ReadOnly Property T207_snkknr() As Table(Of T207_snkknr)
            Get
                Return Me.GetTable(Of T207_snkknr)()
            End Get
        End Property

        Public ReadOnly Property T208_snkb3() As Table(Of T208_snkb3)
            Get
                Return Me.GetTable(Of T208_snkb3)()
            End Get
        End Property

        Public ReadOnly Property T209_snkb3kbksms1() As Table(Of T209_snkb3kbksms1)
            Get
                Return Me.GetTable(Of T209_snkb3kbksms1)()
            End Get
        End Property

        Public ReadOnly Property T210_snkb3fhy() As Table(Of T210_snkb3fhy)
            Get
                Return Me.GetTable(Of T210_snkb3fhy)()
            End Get
        End Property

        Public ReadOnly Property T211_snkb2sytms() As Table(Of T211_snkb2sytms)
            Get
                Return Me.GetTable(Of T211_snkb2sytms)()
            End Get
        End Property

        Public ReadOnly Property T212_snkb2jgsms() As Table(Of T212_snkb2jgsms)
            Get
                Return Me.GetTable(Of T212_snkb2jgsms)()
            End Get
        End Property

        Public ReadOnly Property T213_sytkj2fysms() As Table(Of T213_sytkj2fysms)
            Get
                Return Me.GetTable(Of T213_sytkj2fysms)()
            End Get
        End Property

        Public ReadOnly Property T214_snkb3kbksms21() As Table(Of T214_snkb3kbksms21)
            Get
                Return Me.GetTable(Of T214_snkb3kbksms21)()
            End Get
        End Property

        Public ReadOnly Property T215_snkb3kbksms22() As Table(Of T215_snkb3kbksms22)
            Get
                Return Me.GetTable(Of T215_snkb3kbksms22)()
            End Get
        End Property

        Public ReadOnly Property T216_sytkj1jsnhknms() As Table(Of T216_sytkj1jsnhknms)
            Get
                Return Me.GetTable(Of T216_sytkj1jsnhknms)()
            End Get
        End Property

        Public ReadOnly Property T217_snkb2fyszkms() As Table(Of T217_snkb2fyszkms)
            Get
                Return Me.GetTable(Of T217_snkb2fyszkms)()
            End Get
        End Property

        Public ReadOnly Property T218_ksn_bsc() As Table(Of T218_ksn_bsc)
            Get
                Return Me.GetTable(Of T218_ksn_bsc)()
            End Get
        End Property

        Public ReadOnly Property T219_ksn_syn() As Table(Of T219_ksn_syn)
            Get
                Return Me.GetTable(Of T219_ksn_syn)()
            End Get
        End Property

        Public ReadOnly Property T220_ksn_jgy() As Table(Of T220_ksn_jgy)
            Get
                Return Me.GetTable(Of T220_ksn_jgy)()
            End Get
        End Property

        Public ReadOnly Property T221_snk_krks() As Table(Of T221_snk_krks)
            Get
                Return Me.GetTable(Of T221_snk_krks)()
            End Get
        End Property

        Public ReadOnly Property T222_sytkj1seimeihokenmeisai() As Table(Of T222_sytkj1seimeihokenmeisai)
            Get
                Return Me.GetTable(Of T222_sytkj1seimeihokenmeisai)()
            End Get
        End Property

        Public ReadOnly Property T223_sytkj1kifukinkojomeisai() As Table(Of T223_sytkj1kifukinkojomeisai)
            Get
                Return Me.GetTable(Of T223_sytkj1kifukinkojomeisai)()
            End Get
        End Property

        ''' <summary>
        ''' Contains on a local list inside a query against this table becomes an IN clause with one
        ''' parameter per element. SQL Server accepts only about 2100 parameters per command, so a
        ''' very large list must be split into batches.
        ''' </summary>
        Public ReadOnly Property T300_ipnkniknr() As Table(Of T300_ipnkniknr)
            Get
                Return Me.GetTable(Of T300_ipnkniknr)()
            End Get
        End Property

        Public ReadOnly Property T301_knijgysbt() As Table(Of T301_knijgysbt)
            Get
                Return Me.GetTable(Of T301_knijgysbt)()
            End Get
        End Property

        Public ReadOnly Property T302_knisnk() As Table(Of T302_knisnk)
            Get
                Return Me.GetTable(Of T302_knisnk)()
            End Get
        End Property

        Public ReadOnly Property T303_knifhy5() As Table(Of T303_knifhy5)
            Get
                Return Me.GetTable(Of T303_knifhy5)()
            End Get
        End Property

        Public ReadOnly Property T304_knisrhum() As Table(Of T304_knisrhum)
            Get
                Return Me.GetTable(Of T304_knisrhum)()
            End Get
        End Property

        Public ReadOnly Property T305_ipnsnk() As Table(Of T305_ipnsnk)
            Get
                Return Me.GetTable(Of T305_ipnsnk)()
            End Get
        End Property

        Public ReadOnly Property T306_ipnfhy2() As Table(Of T306_ipnfhy2)
            Get
                Return Me.GetTable(Of T306_ipnfhy2)()
            End Get
        End Property

        Public ReadOnly Property T307_ipnsrms() As Table(Of T307_ipnsrms)
            Get
                Return Me.GetTable(Of T307_ipnsrms)()
            End Get
        End Property

        Public ReadOnly Property T308_ipnkshhead() As Table(Of T308_ipnkshhead)
            Get
                Return Me.GetTable(Of T308_ipnkshhead)()
            End Get
        End Property

        Public ReadOnly Property T309_ipndatacheck() As Table(Of T309_ipndatacheck)
            Get
                Return Me.GetTable(Of T309_ipndatacheck)()
            End Get
        End Property

        Public ReadOnly Property T310_ipnjytkih() As Table(Of T310_ipnjytkih)
            Get
                Return Me.GetTable(Of T310_ipnjytkih)()
            End Get
        End Property

        Public ReadOnly Property T311_ipnjytgki() As Table(Of T311_ipnjytgki)
            Get
                Return Me.GetTable(Of T311_ipnjytgki)()
            End Get
        End Property

        Public ReadOnly Property T312_ipnkztrhkngksyk() As Table(Of T312_ipnkztrhkngksyk)
            Get
                Return Me.GetTable(Of T312_ipnkztrhkngksyk)()
            End Get
        End Property

        Public ReadOnly Property T313_ipnkshurhar() As Table(Of T313_ipnkshurhar)
            Get
                Return Me.GetTable(Of T313_ipnkshurhar)()
            End Get
        End Property

        Public ReadOnly Property T314_ipnkshurhgkiar() As Table(Of T314_ipnkshurhgkiar)
            Get
                Return Me.GetTable(Of T314_ipnkshurhgkiar)()
            End Get
        End Property

        Public ReadOnly Property T315_ipnkshurgar() As Table(Of T315_ipnkshurgar)
            Get
                Return Me.GetTable(Of T315_ipnkshurgar)()
            End Get
        End Property

        Public ReadOnly Property T316_ipnkshurgkhiar() As Table(Of T316_ipnkshurgkhiar)
            Get
                Return Me.GetTable(Of T316_ipnkshurgkhiar)()
            End Get
        End Property

        Public ReadOnly Property T317_ipnkshsshkngkar() As Table(Of T317_ipnkshsshkngkar)
            Get
                Return Me.GetTable(Of T317_ipnkshsshkngkar)()
            End Get
        End Property

        Public ReadOnly Property T318_ipnkshsirgar() As Table(Of T318_ipnkshsirgar)
            Get
                Return Me.GetTable(Of T318_ipnkshsirgar)()
            End Get
        End Property

        Public ReadOnly Property T319_ipnkshurgsnyns() As Table(Of T319_ipnkshurgsnyns)
            Get
                Return Me.GetTable(Of T319_ipnkshurgsnyns)()
            End Get
        End Property

        Public ReadOnly Property T320_ipnkshurgsnygkins() As Table(Of T320_ipnkshurgsnygkins)
            Get
                Return Me.GetTable(Of T320_ipnkshurgsnygkins)()
            End Get
        End Property

        Public ReadOnly Property T321_ipnkshurggns() As Table(Of T321_ipnkshurggns)
            Get
                Return Me.GetTable(Of T321_ipnkshurggns)()
            End Get
        End Property

        Public ReadOnly Property T322_ipnkshurgkhns() As Table(Of T322_ipnkshurgkhns)
            Get
                Return Me.GetTable(Of T322_ipnkshurgkhns)()
            End Get
        End Property

        Public ReadOnly Property T323_ipnkshkhgkns() As Table(Of T323_ipnkshkhgkns)
            Get
                Return Me.GetTable(Of T323_ipnkshkhgkns)()
            End Get
        End Property

        Public ReadOnly Property T324_ipnkshsrgns() As Table(Of T324_ipnkshsrgns)
            Get
                Return Me.GetTable(Of T324_ipnkshsrgns)()
            End Get
        End Property

        ''' <summary>
        ''' For a query against this table that runs often, CompiledQuery.Compile with a
        ''' BRADataContext as the first parameter reuses the SQL translation instead of rebuilding
        ''' it on each call.
        ''' </summary>
        Public ReadOnly Property T325_ksn1ipn_bsc() As Table(Of T325_ksn1ipn_bsc)
            Get
                Return Me.GetTable(Of T325_ksn1ipn_bsc)()
            End Get
        End Property

        Public ReadOnly Property T326_ksn1ipn_syn() As Table(Of T326_ksn1ipn_syn)
            Get
                Return Me.GetTable(Of T326_ksn1ipn_syn)()
            End Get
        End Property

        Public ReadOnly Property T327_ksn1fdsn_bsc() As Table(Of T327_ksn1fdsn_bsc)
            Get
                Return Me.GetTable(Of T327_ksn1fdsn_bsc)()
            End Get
        End Property

        Public ReadOnly Property T328_ksn1fdsn_syn() As Table(Of T328_ksn1fdsn_syn)
            Get
                Return Me.GetTable(Of T328_ksn1fdsn_syn)()
            End Get
        End Property

        Public ReadOnly Property T329_ksn1ngy_bsc() As Table(Of T329_ksn1ngy_bsc)
            Get
                Return Me.GetTable(Of T329_ksn1ngy_bsc)()
            End Get
        End Property

        Public ReadOnly Property T330_ksn1ngy_syn() As Table(Of T330_ksn1ngy_syn)
            Get
                Return Me.GetTable(Of T330_ksn1ngy_syn)()
            End Get
        End Property

        Public ReadOnly Property T331_swk_info() As Table(Of T331_swk_info)
            Get
                Return Me.GetTable(Of T331_swk_info)()
            End Get
        End Property

        ''' <summary>
        ''' DeleteOnSubmit needs an entity this context tracks, either loaded through this property
        ''' or attached first. InsertAllOnSubmit and DeleteAllOnSubmit queue many rows at once, but
        ''' each row is still sent as its own statement at SubmitChanges.
        ''' </summary>
        Public ReadOnly Property T332_shohizei_kani_fuhyo4() As Table(Of T332_shohizei_kani_fuhyo4)
            Get
                Return Me.GetTable(Of T332_shohizei_kani_fuhyo4)()
            End Get
        End Property

        Public ReadOnly Property T333_shohizei_kani_fuhyo4_zeiritsubetsu() As Table(Of T333_shohizei_kani_fuhyo4_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T333_shohizei_kani_fuhyo4_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T334_shohizei_kani_fuhyo5_2() As Table(Of T334_shohizei_kani_fuhyo5_2)
            Get
                Return Me.GetTable(Of T334_shohizei_kani_fuhyo5_2)()
            End Get
        End Property

        Public ReadOnly Property T335_shohizei_kani_fuhyo5_2_zeiritsubetsu() As Table(Of T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T336_shohizei_ippan_fuhyo1() As Table(Of T336_shohizei_ippan_fuhyo1)
            Get
                Return Me.GetTable(Of T336_shohizei_ippan_fuhyo1)()
            End Get
        End Property

        Public ReadOnly Property T337_shohizei_ippan_fuhyo1_zeiritsubetsu() As Table(Of T337_shohizei_ippan_fuhyo1_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T337_shohizei_ippan_fuhyo1_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T338_shohizei_ippan_fuhyo2_2() As Table(Of T338_shohizei_ippan_fuhyo2_2)
            Get
                Return Me.GetTable(Of T338_shohizei_ippan_fuhyo2_2)()
            End Get
        End Property

        Public ReadOnly Property T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu() As Table(Of T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T340_shohizei_kani_uriageseirihyo_kyotsu_zeiritsubetsu() As Table(Of T340_shohizei_kani_uriageseirihyo_kyotsu_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T340_shohizei_kani_uriageseirihyo_kyotsu_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T341_shohizei_kani_uriageseirihyo_taioshinai() As Table(Of T341_shohizei_kani_uriageseirihyo_taioshinai)
            Get
                Return Me.GetTable(Of T341_shohizei_kani_uriageseirihyo_taioshinai)()
            End Get
        End Property

        Public ReadOnly Property T342_shohizei_kani_uriageseirihyo_taioshinai_jigyobetsu() As Table(Of T342_shohizei_kani_uriageseirihyo_taioshinai_jigyobetsu)
            Get
                Return Me.GetTable(Of T342_shohizei_kani_uriageseirihyo_taioshinai_jigyobetsu)()
            End Get
        End Property

        Public ReadOnly Property T344_shohizei_kani_uriageseirihyo_taiosuru() As Table(Of T344_shohizei_kani_uriageseirihyo_taiosuru)
            Get
                Return Me.GetTable(Of T344_shohizei_kani_uriageseirihyo_taiosuru)()
            End Get
        End Property

        Public ReadOnly Property T345_shohizei_kani_uriageseirihyo_taiosuru_jigyokubun() As Table(Of T345_shohizei_kani_uriageseirihyo_taiosuru_jigyokubun)
            Get
                Return Me.GetTable(Of T345_shohizei_kani_uriageseirihyo_taiosuru_jigyokubun)()
            End Get
        End Property

        Public ReadOnly Property T346_shohizei_kani_uriageseirihyo_taiosuru_sonota() As Table(Of T346_shohizei_kani_uriageseirihyo_taiosuru_sonota)
            Get
                Return Me.GetTable(Of T346_shohizei_kani_uriageseirihyo_taiosuru_sonota)()
            End Get
        End Property

        Public ReadOnly Property T347_shohizei_kani_shinkokusho_dai2hyo() As Table(Of T347_shohizei_kani_shinkokusho_dai2hyo)
            Get
                Return Me.GetTable(Of T347_shohizei_kani_shinkokusho_dai2hyo)()
            End Get
        End Property

        Public ReadOnly Property T348_shohizei_kani_fuhyo4_1() As Table(Of T348_shohizei_kani_fuhyo4_1)
            Get
                Return Me.GetTable(Of T348_shohizei_kani_fuhyo4_1)()
            End Get
        End Property

        Public ReadOnly Property T349_shohizei_kani_fuhyo4_1_zeiritsubetsu() As Table(Of T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T350_shohizei_kani_fuhyo5_1() As Table(Of T350_shohizei_kani_fuhyo5_1)
            Get
                Return Me.GetTable(Of T350_shohizei_kani_fuhyo5_1)()
            End Get
        End Property

        Public ReadOnly Property T351_shohizei_kani_fuhyo5_1_zeiritsubetsu() As Table(Of T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T352_shohizei_ippan_shinkokusho_dai2hyo() As Table(Of T352_shohizei_ippan_shinkokusho_dai2hyo)
            Get
                Return Me.GetTable(Of T352_shohizei_ippan_shinkokusho_dai2hyo)()
            End Get
        End Property

        Public ReadOnly Property T353_shohizei_ippan_fuhyo1_1() As Table(Of T353_shohizei_ippan_fuhyo1_1)
            Get
                Return Me.GetTable(Of T353_shohizei_ippan_fuhyo1_1)()
            End Get
        End Property

        Public ReadOnly Property T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu() As Table(Of T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T355_shohizei_ippan_fuhyo2_1() As Table(Of T355_shohizei_ippan_fuhyo2_1)
            Get
                Return Me.GetTable(Of T355_shohizei_ippan_fuhyo2_1)()
            End Get
        End Property

        Public ReadOnly Property T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu() As Table(Of T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)()
            End Get
        End Property

        ''' <summary>
        ''' Where the mapping declares associations between entity classes, SubmitChanges orders
        ''' inserts and deletes across tables like this one so that parent rows exist before their
        ''' children and children go before their parents.
        ''' </summary>
        Public ReadOnly Property T360_shohizei_kani_taxrate_selection_taioshinai() As Table(Of T360_shohizei_kani_taxrate_selection_taioshinai)
            Get
                Return Me.GetTable(Of T360_shohizei_kani_taxrate_selection_taioshinai)()
            End Get
        End Property

        Public ReadOnly Property T361_shohizei_ippan_taxrate_selection_taioshinai() As Table(Of T361_shohizei_ippan_taxrate_selection_taioshinai)
            Get
                Return Me.GetTable(Of T361_shohizei_ippan_taxrate_selection_taioshinai)()
            End Get
        End Property

        Public ReadOnly Property T362_shohizei_oldtaxrate_transaction_existence() As Table(Of T362_shohizei_oldtaxrate_transaction_existence)
            Get
                Return Me.GetTable(Of T362_shohizei_oldtaxrate_transaction_existence)()
            End Get
        End Property

        Public ReadOnly Property T370_shohizei_kani_fuhyo4_3() As Table(Of T370_shohizei_kani_fuhyo4_3)
            Get
                Return Me.GetTable(Of T370_shohizei_kani_fuhyo4_3)()
            End Get
        End Property

        Public ReadOnly Property T371_shohizei_kani_fuhyo4_3_zeiritsubetsu() As Table(Of T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T372_shohizei_kani_fuhyo5_3() As Table(Of T372_shohizei_kani_fuhyo5_3)
            Get
                Return Me.GetTable(Of T372_shohizei_kani_fuhyo5_3)()
            End Get
        End Property

        Public ReadOnly Property T373_shohizei_kani_fuhyo5_3_zeiritsubetsu() As Table(Of T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T374_shohizei_ippan_fuhyo1_3() As Table(Of T374_shohizei_ippan_fuhyo1_3)
            Get
                Return Me.GetTable(Of T374_shohizei_ippan_fuhyo1_3)()
            End Get
        End Property

        Public ReadOnly Property T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu() As Table(Of T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)()
            End Get
        End Property

        Public ReadOnly Property T376_shohizei_ippan_fuhyo2_3() As Table(Of T376_shohizei_ippan_fuhyo2_3)
            Get
                Return Me.GetTable(Of T376_shohizei_ippan_fuhyo2_3)()
            End Get
        End Property

        Public ReadOnly Property T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu() As Table(Of T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)()
            End Get
        End Property

        ''' <summary>
        ''' After the context is disposed, enumerating a query built on this table throws
        ''' ObjectDisposedException. Results needed later must be materialized, for example with
        ''' ToList, while the context is still alive.
        ''' </summary>
        Public ReadOnly Property T378_kikstwa() As Table(Of T378_kikstwa)
            Get
                Return Me.GetTable(Of T378_kikstwa)()
            End Get
        End Property

        Public ReadOnly Property T379_shzsnkst() As Table(Of T379_shzsnkst)
            Get
                Return Me.GetTable(Of T379_shzsnkst)()
            End Get
        End Property

        Public ReadOnly Property T380_shohizei_fuhyo6() As Table(Of T380_shohizei_fuhyo6)
            Get
                Return Me.GetTable(Of T380_shohizei_fuhyo6)()
            End Get
        End Property

        ''' <summary>
        ''' Like every property above, this one depends only on GetTable and the mapping. Adding a
        ''' table means adding an entity class mapped with a Table attribute plus a wrapper property
        ''' of this same form.
        ''' </summary>
        Public ReadOnly Property T381_shohizei_fuhyo6_zeiritsubetsu() As Table(Of T381_shohizei_fuhyo6_zeiritsubetsu)
            Get
                Return Me.GetTable(Of T381_shohizei_fuhyo6_zeiritsubetsu)()
            End Get
        End Property

    End Class
End Namespace
