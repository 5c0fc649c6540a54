Imports System.Data.Linq.Mapping
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Dlayer

' 006 data layers on a SQLite database made from the shipped schema (Schema\BRASchema.sql): each
' table group's layer inserts, selects, updates and deletes inside the caller's transaction, reading
' through DBConnection.GetConnection(); a failing call ends in BRASystemException ZZM499E.
Public Class DataLayerTests
    Implements IDisposable

    Private ReadOnly _db As String = Path.Combine(Path.GetTempPath(), "DataLayerTests" & Guid.NewGuid().ToString("N") & ".db")
    Private ReadOnly _tx As SQLiteTransaction

    Public Sub New()
        ' CloseDB comes first so that GetConnection opens a new connection on this test's file.
        ' The first test shows it otherwise keeps handing back the one connection that is already
        ' open, which would still point at an earlier test's database.
        DBConnection.CloseDB()
        UserInfo.SdfFilePath = _db
        ' The whole schema script goes in as one command, and SQLite runs each statement in it.
        ' This runs before the transaction begins, so the tables are in place on their own and do
        ' not depend on the transaction.
        Using cmd As New SQLiteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema", "BRASchema.sql")), DBConnection.GetConnection())
            cmd.ExecuteNonQuery()
        End Using
        ' Every layer and data context in these tests writes through this one transaction. It is
        ' never committed, and Dispose closes the connection and deletes the file.
        _tx = DBConnection.GetConnection().BeginTransaction()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The connection is closed before the file is deleted, because an open connection would
        ' keep the file in use.
        DBConnection.CloseDB()
        File.Delete(_db)
    End Sub

    <Fact>
    Public Sub DBConnection_KeepsOneOpenConnectionAndClosesSafely()
        Dim first = DBConnection.GetConnection()
        ' GetConnection returns the same open connection the constructor began the transaction on.
        Assert.Same(_tx.Connection, first)
        DBConnection.CloseDB()
        ' A second CloseDB in a row must not throw, even though nothing is open any more.
        DBConnection.CloseDB()
        Dim conn = DBConnection.GetConnection()
        Assert.Equal(ConnectionState.Open, conn.State)
        ' After a close, a new connection is opened on the same file. The file is taken from
        ' UserInfo.SdfFilePath as the constructor set it.
        Assert.NotSame(first, conn)
        Assert.Equal(_db, conn.FileName)
    End Sub

    <Fact>
    Public Sub Schema_CoversEveryMappedClass()
        ' Every class in the data context's assembly that carries LINQ to SQL's Table attribute.
        Dim mapped = GetType(BRADataContext).Assembly.GetTypes().Where(Function(t) t.IsDefined(GetType(TableAttribute), False)).ToList()
        Dim ctx As New BRADataContext(DBConnection.GetConnection()) With {.Transaction = _tx}
        For Each t In mapped
            ' Reading each mapped table through the data context checks that the table and its
            ' mapped columns exist in the schema. All of them are empty because the database is
            ' new.
            Assert.Empty(ctx.GetTable(t).Cast(Of Object)())
        Next
        ' The layer counts the tables with no transaction at all. The count matching the number of
        ' mapped classes shows that the schema holds no table beyond them.
        Assert.Equal(mapped.Count, New TableCountSqliteDLayer("TEST", Nothing).CountSqliteTable().TableCnt)
    End Sub

    <Fact>
    Public Sub TableCount_SelectSqliteTable_ReadsRootpage()
        ' The returned row's fields are named after the type and rootpage columns of SQLite's
        ' sqlite_master. A table created by the schema has type "table" and a rootpage above zero.
        Dim row = New TableCountSqliteDLayer("TEST", Nothing).SelectSqliteTable(New TableCountDLayer_SelectSdfTableIn With {.Table_Name = "T107_ksn3ngy"}).TableCountDLayerList.Single()
        Assert.Equal("table", row.type)
        Assert.True(CInt(row.rootpage) > 0)
    End Sub

    <Fact>
    Public Sub T000_CompanyMaster()
        ' Every layer gets the shared transaction, so its writes stay inside it and are never
        ' committed.
        Dim layer As New T000khnjhDLayer("TEST", _tx)
        layer.InsertT000khnjh(New T000khnjhDLayer_InsertT000khnjhIn With {.T000_khnjh = New T000_khnjh With {.Kain_no = "K1", .Jgynusi_mei = "山田", .Kaik_nend = 2024}})
        Assert.Equal("山田", layer.SelectT000khnjh01List().T000_khnjhlist.Single().Jgynusi_mei)
        layer.UpdateT000khnjh(New T000khnjhDLayer_UpdateT000khnjhIn With {.T000_khnjh = New T000_khnjh With {.Kain_no = "K1", .Jgynusi_mei = "田中", .Kaik_nend = 2024}})
        Assert.Equal("田中", layer.SelectT000khnjh01List().T000_khnjhlist.Single().Jgynusi_mei)
        ' DeleteT000khnjh takes no key. With the single inserted row, it leaves the table empty.
        layer.DeleteT000khnjh()
        Assert.Empty(layer.SelectT000khnjh01List().T000_khnjhlist)
    End Sub

    <Fact>
    Public Sub T001_Journal()
        Dim layer As New T001swkDLayer("TEST", _tx)
        Dim key = New T001swkDLayer_SelectT001swkIn With {.KAIK_NEND = 2024, .DNPY_MAIN_NO = 5, .DNPY_SUB_NO = 1}
        layer.InsertT001swk(New T001swkDLayer_InsertT001swkIn With {.T001_swk = New T001_swk With {.Kaik_nend = 2024, .Dnpy_main_no = 5, .Dnpy_sub_no = 1, .Denp_date = #2024/04/01#, .Krkt_kmk_kngk = 1000}})
        Assert.Equal(1000D, layer.SelectT001swk(key).T001_swk.Krkt_kmk_kngk)
        layer.UpdateT001swk(New T001swkDLayer_UpdateT001swkIn With {.T001_swk = New T001_swk With {.Kaik_nend = 2024, .Dnpy_main_no = 5, .Dnpy_sub_no = 1, .Denp_date = #2024/04/02#, .Krkt_kmk_kngk = 2000}})
        Assert.Equal(#2024/04/02#, layer.SelectT001swk(key).T001_swk.Denp_date)
        layer.DeleteT001swk(New T001swkDLayer_DeleteT001swkIn With {.KAIK_NEND = 2024, .DNPY_MAIN_NO = 5, .DNPY_SUB_NO = 1})
        ' Once the row is deleted, SelectT001swk by key throws BRASystemException. By contrast,
        ' the T302 and T500 selects further down return Nothing for a missing row.
        Assert.Throws(Of BRASystemException)(Sub() layer.SelectT001swk(key))
    End Sub

    <Fact>
    Public Sub T002_AccountTitles()
        Dim layer As New T002knjkmkDLayer("TEST", _tx)
        ' The sub-account code is stored left-padded to three characters. The delete below passes
        ' "0" unpadded and still removes the row.
        layer.InsertT002knjkmk(New T002knjkmkDLayer_InsertT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "  0", .Kmk_mei = "現金"}})
        ' SelectT002knjkmk filters with the predicate it is given and returns the matching rows
        ' themselves.
        Assert.Equal("現金", layer.SelectT002knjkmk(Function(k) k.Kmk_cd = "101").Single().Kmk_mei)
        layer.UpdateT002knjkmk(New T002knjkmkDLayer_UpdateT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "  0", .Kmk_mei = "小口現金"}})
        Assert.Equal("小口現金", layer.SelectT002knjkmk(Function(k) True).Single().Kmk_mei)
        layer.DeleteT002knjkmk(New T002knjkmkDLayer_DeleteT002knjkmkIn With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "0"})
        Assert.Empty(layer.SelectT002knjkmk(Function(k) True))
    End Sub

    ' The update takes the sub-account code unpadded, as the delete and the selects do.
    <Fact>
    Public Sub T002_UpdateWithUnpaddedSubAccountCode()
        Dim layer As New T002knjkmkDLayer("TEST", _tx)
        layer.InsertT002knjkmk(New T002knjkmkDLayer_InsertT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "  5", .Kmk_mei = "現金"}})
        layer.UpdateT002knjkmk(New T002knjkmkDLayer_UpdateT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "5", .Kmk_mei = "小口現金"}})
        Assert.Equal("小口現金", layer.SelectT002knjkmk(Function(k) True).Single().Kmk_mei)
    End Sub

    ' Detail-form accounts without the delivery accounts.
    <Fact>
    Public Sub T002_DetailFormAccountsLeaveOutDeliveryAccounts()
        Dim layer As New T002knjkmkDLayer("TEST", _tx)
        ' The two accounts differ only in Nogykng_flg. Only 101, where it is False, must come back
        ' from SelectT002knjkmk36List.
        layer.InsertT002knjkmk(New T002knjkmkDLayer_InsertT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "101", .Hj_kmk_cd = "  0", .Fdsnchntikng_flg = True, .Nogykng_flg = False}})
        layer.InsertT002knjkmk(New T002knjkmkDLayer_InsertT002knjkmkIn With {.T002_knjkmk = New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_sub_cd = "1", .Kmk_cd = "102", .Hj_kmk_cd = "  0", .Fdsnchntikng_flg = True, .Nogykng_flg = True}})
        Assert.Equal({"101"}, layer.SelectT002knjkmk36List().T002_knjkmklist.Select(Function(k) k.Kmk_cd))
    End Sub

    ' Accounts that own depreciable assets, through T002_knjkmk's association to T114_gnkssn: each
    ' once, in account order, whatever order the rows were written in.
    <Fact>
    Public Sub T002_AccountsWithAssets_ThroughAssociationOnceEachInOrder()
        Dim ctx As New BRADataContext(DBConnection.GetConnection()) With {.Transaction = _tx}
        ' This inserts accounts 203, 201 and 202, in that order.
        For Each m In {"3", "1", "2"}
            ctx.T002_knjkmk.InsertOnSubmit(New T002_knjkmk With {.Kmk_main_cd = m, .Kmk_sub_cd = "1", .Kmk_cd = "20" & m, .Hj_kmk_cd = "  0"})
        Next
        ' Account 203 gets two assets and 201 gets one, while 202 gets none. Together with the
        ' ordering, this checks that the result leaves out 202, lists 203 once and sorts by code.
        ctx.T114_gnkssn.InsertOnSubmit(New T114_gnkssn With {.Trk_no = 1, .Kmk_cd = "203", .Hj_kmk_cd = "  0"})
        ctx.T114_gnkssn.InsertOnSubmit(New T114_gnkssn With {.Trk_no = 2, .Kmk_cd = "203", .Hj_kmk_cd = "  0"})
        ctx.T114_gnkssn.InsertOnSubmit(New T114_gnkssn With {.Trk_no = 3, .Kmk_cd = "201", .Hj_kmk_cd = "  0"})
        ' Because the context's Transaction is set to the shared one, these inserts stay inside
        ' it. This lets the layer below, which uses the same transaction, see them.
        ctx.SubmitChanges()
        ' The input's codes match none of the inserted accounts, yet 201 and 203 still come back.
        ' So these fields do not narrow this query to the account they name.
        Dim found = New T002knjkmkDLayer("TEST", _tx).SelectT002knjkmk04JList(New T002knjkmkDLayer_SelectT002knjkmk04JListIn With {.Kmk_cd = "999", .Hj_kmk_cd = "9"})
        Assert.Equal({"201", "203"}, found.T002_knjkmklist.Select(Function(k) k.Kmk_cd))
    End Sub

    <Fact>
    Public Sub T004_Dictionary()
        Dim layer As New T004tkyjrDLayer("TEST", _tx)
        layer.InsertT004tkyjr(New T004tkyjrDLayer_InsertT004tkyjrIn With {.T004_tkyjr = New T004_tkyjr With {.Knr_no = 1, .Tky_mei = "家賃"}})
        Assert.Equal("家賃", layer.SelectT004tkyjr01List().T004_tkyjrlist.Single().Tky_mei)
        ' DeleteT004tkyjr03 takes no key and empties the table of its single row.
        layer.DeleteT004tkyjr03()
        Assert.Empty(layer.SelectT004tkyjr01List().T004_tkyjrlist)
    End Sub

    ' The largest entry number, from which the next entry is numbered; 0 while the table is empty.
    <Fact>
    Public Sub T004_LargestEntryNumber_ZeroWhenEmpty()
        Dim layer As New T004tkyjrDLayer("TEST", _tx)
        ' On an empty table the largest number comes back as 0, rather than as null or an error.
        Assert.Equal(0, layer.SelectT004tkyjr01().Max_knr_no)
        layer.InsertT004tkyjr(New T004tkyjrDLayer_InsertT004tkyjrIn With {.T004_tkyjr = New T004_tkyjr With {.Knr_no = 3, .Tky_mei = "家賃"}})
        ' After one entry numbered 3, the largest number is 3, so the next entry would be numbered
        ' from it.
        Assert.Equal(3, layer.SelectT004tkyjr01().Max_knr_no)
    End Sub

    <Fact>
    Public Sub T006_Codes_SelectedByKind()
        Dim ctx As New BRADataContext(DBConnection.GetConnection()) With {.Transaction = _tx}
        ' Both codes have the same In_cd and Out_cd and differ only in Code_kbn. Selecting kind
        ' 002 must return just B.
        ctx.T006_cd.InsertOnSubmit(New T006_cd With {.Code_kbn = "001", .In_cd = "1", .Out_cd = "1", .Code_mei = "A"})
        ctx.T006_cd.InsertOnSubmit(New T006_cd With {.Code_kbn = "002", .In_cd = "1", .Out_cd = "1", .Code_mei = "B"})
        ctx.SubmitChanges()
        Assert.Equal("B", New T006cdDLayer("TEST", _tx).SelectT006cdList(New T006cdDLayer_SelectT006cdListIn With {.Code_kbn = "002"}).T006_cdlist.Single().Code_mei)
    End Sub

    <Fact>
    Public Sub T008_Allocation()
        Dim layer As New T008kjbnDLayer("TEST", _tx)
        layer.InsertT008kjbn(New T008kjbnDLayer_InsertT008kjbnIn With {.T008_kjbn = New T008_kjbn With {.Kjanbknr_no = 1, .Kmk_cd = "301", .Hj_kmk_cd = "  0", .Kjbn_ps_su = 30}})
        layer.UpdateT008kjbn(New T008kjbnDLayer_UpdateT008kjbnIn With {.T008_kjbn = New T008_kjbn With {.Kjanbknr_no = 1, .Kmk_cd = "301", .Hj_kmk_cd = "  0", .Kjbn_ps_su = 40}})
        ' The update replaced the count of 30 with 40 in place, leaving a single row.
        Assert.Equal(40, CInt(layer.SelectT008kjbn02List().T008_kjbnlist.Single().Kjbn_ps_su))
        ' DeleteT008kjbn01 deletes by account code alone.
        layer.DeleteT008kjbn01(New T008kjbnDLayer_DeleteT008kjbn01In With {.Kmk_cd = "301"})
        Assert.Empty(layer.SelectT008kjbn02List().T008_kjbnlist)
    End Sub

    <Fact>
    Public Sub T024_GuidanceMemo()
        Dim layer As New T024ssmemoDLayer("TEST", _tx)
        layer.InsertT024ssmemo(New T024ssmemoDLayer_InsertT024ssmemoIn With {.T024_shidou_soudan_memo_info = New T024_shidou_soudan_memo_info With {.Shidou_soudan_memo_no = 1, .Input_date = #2024/05/01#, .Title = "相談"}})
        layer.UpdateT024ssmemo(New T024ssmemoDLayer_UpdateT024ssmemoIn With {.T024_shidou_soudan_memo_info = New T024_shidou_soudan_memo_info With {.Shidou_soudan_memo_no = 1, .Input_date = #2024/05/01#, .Title = "指導"}})
        Assert.Equal("指導", layer.SelectT024ssmemo(New T024ssmemoDLayer_SelectT024ssmemoIn With {.Shidou_soudan_memo_no = 1}).T024_shidou_soudan_memo_info.Title)
        layer.DeleteT024ssmemo(New T024ssmemoDLayer_DeleteT024ssmemoIn With {.Shidou_soudan_memo_no = 1})
        ' A list request with no fields set returns every row, so an empty result shows the delete
        ' removed the memo.
        Assert.Empty(layer.SelectT024ssmemoList(New T024ssmemoDLayer_SelectT024ssmemoListIn).T024_shidou_soudan_memo_infolist)
    End Sub

    <Fact>
    Public Sub T107_SettlementStatementAgriculture()
        Dim layer As New T107ksn3ngyDLayer("TEST", _tx)
        ' The key Kssnsh_skbt_kbn is "1 " with a trailing space. The date is the plain number
        ' 60401, and the decimal values check that fractions are stored exactly.
        layer.InsertT107ksn3ngy(New T107ksn3ngyDLayer_InsertT107ksn3ngyIn With {.T107_ksn3ngy = New T107_ksn3ngy With {.Kssnsh_skbt_kbn = "1 ", .Kjgyba_shtk_gngg1_kbn = 5, .Kjgyba_shtk1_date = 60401, .Jdych_mnsk1_su = 12.5D}})
        layer.UpdateT107ksn3ngy(New T107ksn3ngyDLayer_UpdateT107ksn3ngyIn With {.T107_ksn3ngy = New T107_ksn3ngy With {.Kssnsh_skbt_kbn = "1 ", .Kjgyba_shtk_gngg1_kbn = 5, .Kjgyba_shtk1_date = 60402, .Jdych_mnsk1_su = 12.75D, .Kjgyba_krks1_kngk = 300000D}})
        Dim row = layer.SelectT107ksn3ngy01List().T107_ksn3ngylist.Single()
        ' The date field is passed through CDec so that all three values compare as decimals.
        ' 60402, 12.75 and 300000 must read back exactly as the update wrote them.
        Assert.Equal({60402D, 12.75D, 300000D}, {CDec(row.Kjgyba_shtk1_date), row.Jdych_mnsk1_su.Value, row.Kjgyba_krks1_kngk.Value})
        layer.DeleteT107ksn3ngy01()
        Assert.Empty(layer.SelectT107ksn3ngy01List().T107_ksn3ngylist)
    End Sub

    <Fact>
    Public Sub T106_AgricultureEmployeeNamesOnAllFourRows()
        Dim layer As New T106ksn2ngyDLayer("TEST", _tx)
        layer.InsertT106ksn2ngy(New T106ksn2ngyDLayer_InsertT106ksn2ngyIn With {.T106_ksn2ngy = New T106_ksn2ngy With {.Kssnsh_skbt_kbn = "1 ", .Ytnn_shme3_mei = "農業　三郎", .Ytnn_shme4_mei = "農業　四郎"}})
        ' The update object sets only the fourth name. The row afterwards has Nothing for the
        ' third name, where the insert had put a value. So the update writes every column from the
        ' object, and a field left unset clears the stored value.
        layer.UpdateT106ksn2ngy(New T106ksn2ngyDLayer_UpdateT106ksn2ngyIn With {.T106_ksn2ngy = New T106_ksn2ngy With {.Kssnsh_skbt_kbn = "1 ", .Ytnn_shme4_mei = "農業　花子"}})
        Dim row = layer.SelectT106ksn2ngy01List().T106_ksn2ngylist.Single()
        Assert.Equal({Nothing, "農業　花子"}, {row.Ytnn_shme3_mei, row.Ytnn_shme4_mei})
    End Sub

    <Fact>
    Public Sub T114_Depreciation()
        Dim layer As New T114gnkssnDlayer("TEST", _tx)
        layer.InsertT114gnkssn(New T114gnkssnDLayer_InsertT114gnkssnIn With {.T114_gnkssn = New T114_gnkssn With {.Trk_no = 1, .Kmk_cd = "120", .Shtk_kngk = 1200000D, .Shkyak_rts_su = 0.125D}})
        layer.UpdateT114gnkssn(New T114gnkssnDLayer_UpdateT114gnkssnIn With {.T114_gnkssn = New T114_gnkssn With {.Trk_no = 1, .Kmk_cd = "120", .Shtk_kngk = 1500000D, .Shkyak_rts_su = 0.1D}})
        Dim row = layer.SelectT114gnkssn01List().T114_gnkssnlist.Single()
        ' The amount of 1500000 and the rate of 0.1 must come back as the update wrote them, with
        ' no loss in the decimal rate.
        Assert.Equal({1500000D, 0.1D}, {row.Shtk_kngk.Value, row.Shkyak_rts_su.Value})
        ' The delete input's field is named trk_no in lower case. DeleteT114gnkssn01 removes the
        ' row by that number.
        layer.DeleteT114gnkssn01(New T114gnkssnDlayer_DeleteT114gnkssn01In With {.trk_no = 1})
        Assert.Empty(layer.SelectT114gnkssn01List().T114_gnkssnlist)
    End Sub

    <Fact>
    Public Sub T119_Sales()
        Dim layer As New T119uragkngkDLayer("TEST", _tx)
        layer.InsertT119uragkngk(New T119uragkngkDLayer_InsertT119uragkngkIn With {.T119_uragkngk = New T119_uragkngk With {.Data_no = 1, .Urag1_kngk = 500D}})
        layer.UpdateT119uragkngk(New T119uragkngkDLayer_UpdateT119uragkngkIn With {.T119_uragkngk = New T119_uragkngk With {.Data_no = 1, .Urag1_kngk = 700D}})
        ' SelectT119uragkngk with no input fields set returns the single row, now with 700 after
        ' the update.
        Assert.Equal(700D, layer.SelectT119uragkngk(New T119uragkngkDLayer_SelectT119uragkngkIn).T119_uragkngk.Urag1_kngk)
        layer.DeleteT119uragkngk()
        Assert.Empty(layer.SelectT119uragkngk01List().T119_uragkngklist)
    End Sub

    <Fact>
    Public Sub T203_IncomeTaxReturn()
        Dim layer As New T203sytkj1DLayer("TEST", _tx)
        layer.InsertT203sytkj1(New T203sytkj1DLayer_InsertT203sytkj1In With {.T203_sytkj1 = New T203_sytkj1 With {.Kaik_nend = 2024, .Jgynusi_mei = "山田"}})
        Assert.Equal(2024, layer.SelectT203sytkj101List().T203_sytkj1list.Single().Kaik_nend)
        layer.DeleteT203sytkj101()
        Assert.Empty(layer.SelectT203sytkj101List().T203_sytkj1list)
    End Sub

    <Fact>
    Public Sub T302_ConsumptionTaxReturn_ByYearAndOwner()
        Dim layer As New T302knisnkDLayer("TEST", _tx)
        ' This writes two rows for the same owner, one for 2023 and one for 2024. The delete must
        ' then remove only the 2024 row.
        For Each y In {2023, 2024}
            layer.InsertT302knisnk(New T302knisnkDLayer_InsertT302knisnkIn With {.T302_knisnk = New T302_knisnk With {.Kaik_nen_date = y, .Jgynusi_mei = "山田"}})
        Next
        Dim key = New T302knisnkDLayer_SelectT302knisnkIn With {.Kaik_nen_date = 2024, .Jgynusi_mei = "山田"}
        Assert.Equal(2024, layer.SelectT302knisnk(key).T302_knisnk.Kaik_nen_date)
        layer.DeleteT302knisnk(New T302knisnkDLayer_DeleteT302knisnkIn With {.Kaik_nen_date = 2024, .Jgynusi_mei = "山田"})
        ' A missing row makes SelectT302knisnk return Nothing rather than throw, unlike
        ' SelectT001swk.
        Assert.Null(layer.SelectT302knisnk(key).T302_knisnk)
        ' A second delete of the same year finds no row and deletes nothing.
        layer.DeleteT302knisnk(New T302knisnkDLayer_DeleteT302knisnkIn With {.Kaik_nen_date = 2024, .Jgynusi_mei = "山田"})
        ' The row for 2023 is still there, so each delete removed only the year it named.
        Assert.Equal(2023, layer.SelectT302knisnk01List().T302_knisnklist.Single().Kaik_nen_date)
    End Sub

    <Fact>
    Public Sub T500_IndexDb()
        Dim layer As New T500idxDLayer("TEST", _tx)
        layer.InsertT500idx(New T500idxDLayer_InsertT500idxIn With {.T500_idx = New T500_sqlite_idx With {.Trkm_mei = "山田", .File_mei = "a.db"}})
        Dim key = New T500idxDLayer_SelectT500idxIn With {.Trkm_mei = "山田", .File_mei = "a.db"}
        Assert.Equal("a.db", layer.SelectT500idx(key).T500_idx.File_mei)
        layer.DeleteT500idx(New T500idxDLayer_DeleteT500idxIn With {.Trkm_mei = "山田", .File_mei = "a.db"})
        ' After the delete, the select finds no row and returns Nothing for the entry.
        Assert.Null(layer.SelectT500idx(key).T500_idx)
    End Sub

    <Fact>
    Public Sub T600_ConversionManagement()
        Dim layer As New T600sqliteconvertmngDLayer("TEST", _tx)
        layer.InsertT600sqliteconvertmng(New T600sqliteconvertmngDLayer_InsertT600sqliteconvertmngIn With {.T600_sqlite_convert_mng = New T600_sqlite_convert_mng With {.File_mei = "b.db", .Trkm_mei = "田中"}})
        Assert.Equal("田中", layer.SelectT600sqliteconvertmng01List().T600_sqlite_convert_mnglist.Single().Trkm_mei)
        layer.DeleteT600sqliteconvertmng(New T600sqliteconvertmngDLayer_DeleteT600sqliteconvertmngIn With {.File_mei = "b.db", .Trkm_mei = "田中"})
        Assert.Empty(layer.SelectT600sqliteconvertmng01List().T600_sqlite_convert_mnglist)
    End Sub

    ' A failing write (a second row with the same key) and a read without any database both end
    ' in ZZM499E, and the caller's transaction stays usable after the failed write.
    <Fact>
    Public Sub FailingCalls_EndInZZM499E()
        Dim layer As New T105ksn1ngyDLayer("TEST", _tx)
        Dim insert = New T105ksn1ngyDLayer_InsertT105ksn1ngyIn With {.T105_ksn1ngy = New T105_ksn1ngy With {.Kssnsh_skbt_kbn = "1 "}}
        ' The first insert succeeds. The second, with the same Kssnsh_skbt_kbn, breaks the key and
        ' is turned into BRASystemException with MessageID ZZM499E.
        layer.InsertT105ksn1ngy(insert)
        Assert.Equal("ZZM499E", Assert.Throws(Of BRASystemException)(Sub() layer.InsertT105ksn1ngy(insert)).MessageID)
        ' Exactly one row remains, and reading it through the same transaction still works after
        ' the failed insert.
        Assert.Single(layer.SelectT105ksn1ngy01List().T105_ksn1ngylist)
        ' With no transaction given, the delete also ends in ZZM499E. By contrast,
        ' TableCountSqliteDLayer read without one earlier in this file.
        Assert.Equal("ZZM499E", Assert.Throws(Of BRASystemException)(Sub() Call New T105ksn1ngyDLayer("TEST", Nothing).DeleteT105ksn1ngy01()).MessageID)
    End Sub

End Class
