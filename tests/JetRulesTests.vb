Imports System.Data.OleDb

''' <summary>The Jet rules that the OleDb replacement keeps (stubs/OleDb).</summary>
Public Class JetRulesTests

    ''' <summary>
    ''' Each test gets a new database holding these two tables. Because Id in T_Doc is
    ''' autoincrement, rows inserted in order get Ids 1, 2, 3 and so on.
    ''' </summary>
    Private Shared Function NewDb() As TestDb
        Dim db As New TestDb()
        db.Exec("create table T_Doc (Id INTEGER PRIMARY KEY AUTOINCREMENT, Doc_No varchar(20), Doc_Date DATETIME, Amt DOUBLE)")
        db.Exec("create table T_Cust (Id INTEGER, Doc_No TEXT, Name TEXT)")
        Return db
    End Function

    <Fact>
    Public Sub DatesWrittenAsDayFirstTextAreComparedWithJetLiteralsAndReadBackAsDates()
        Using db = NewDb()
            ' Day-first text: '05/03/2018' is stored as 5 March and '31/03/2018' as 31 March.
            db.Exec("insert into T_Doc (Doc_No, Doc_Date) values ('A-1', '05/03/2018')")
            db.Exec("insert into T_Doc (Doc_No, Doc_Date) values ('A-2', '31/03/2018')")
            db.Exec("insert into T_Doc (Doc_No, Doc_Date) values ('A-3', ?)", New DateTime(2018, 4, 1, 10, 30, 0))
            ' No row has Doc_No 'A-9', so this update changes nothing; it only checks that DATE()
            ' is accepted in an update.
            db.Exec("update T_Doc set Doc_Date=DATE() where Doc_No='A-9'")
            ' The #...# literals are month-first, so the range runs from 5 March to 31 March
            ' 23:59:59. It takes A-1 and A-2 and leaves out A-3 (1 April).
            Dim t = db.Table("select Doc_No, Doc_Date from T_Doc where Doc_Date >=# 03/05/2018 00:00:00# and Doc_Date<=#03/31/2018 23:59:59# order by Doc_Date")
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal(New DateTime(2018, 3, 5), t.Rows(0)("Doc_Date"))
            Assert.Equal("A-2", t.Rows(1)("Doc_No"))
            ' #03/31/2018# means midnight, so A-2 (31 March 00:00) is not greater than it, while
            ' A-3 (1 April 10:30) is; the count is 1.
            Assert.Equal(1, db.Table("select * from T_Doc where Doc_Date > #03/31/2018#").Rows.Count)
            ' DATE() is today, without the time.
            db.Exec("insert into T_Doc (Doc_No, Doc_Date) values ('A-4', DATE())")
            Assert.Equal(DateTime.Today, db.Table("select Doc_Date from T_Doc where Doc_No='A-4'").Rows(0)(0))
            ' Text that is no date is refused, as Jet refuses it.
            Assert.ThrowsAny(Of Exception)(Sub() db.Exec("insert into T_Doc (Doc_No, Doc_Date) values ('A-5', 'soon')"))
        End Using
    End Sub

    <Fact>
    Public Sub TopBecomesLimitAlsoInSubQueriesAndZero()
        Using db = NewDb()
            For i = 1 To 5
                ' Amt runs 1.5, 3.0, … 7.5 for D-1 to D-5, which get Ids 1 to 5.
                db.Exec("insert into T_Doc (Doc_No, Amt) values (?, ?)", "D-" & i, i * 1.5)
            Next
            Assert.Equal(3, db.Table("select top 3 * from T_Doc order by Id").Rows.Count)
            ' "Top 0", with mixed case and a double space, must still be recognised and return no
            ' rows.
            Assert.Equal(0, db.Table("select Top 0  * from T_Doc").Rows.Count)
            ' The inner query yields Ids 1 and 2. The outer query excludes them and takes the next
            ' two, giving D-3 and D-4; this is the paging pattern.
            Dim t = db.Table("select top 2 Doc_No from T_Doc where Id not in (select top 2 Id from T_Doc order by Id asc) order by Id")
            Assert.Equal({"D-3", "D-4"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DuplicateColumnsOfAJoinAreNamedAliasDotColumn()
        Using db = NewDb()
            db.Exec("insert into T_Doc (Doc_No, Amt) values ('X-1', 7)")
            db.Exec("insert into T_Cust (Id, Doc_No, Name) values (9, 'X-1', 'Asha')")
            ' Both tables have Id and Doc_No, so those columns must come back prefixed with their
            ' alias, while Name, which appears only once, keeps its plain name.
            Dim t = db.Table("select * from T_Doc d, T_Cust c where d.Doc_No=c.Doc_No")
            Assert.Equal("X-1", t.Rows(0)("d.Doc_No"))
            ' CLng makes the check independent of which integer type the column is read as.
            Assert.Equal(9L, CLng(t.Rows(0)("c.Id")))
            Assert.Equal("Asha", t.Rows(0)("Name"))
            Assert.False(t.Columns.Contains("Doc_No"))
        End Using
    End Sub

    <Fact>
    Public Sub TextComparesWithoutCaseAndParametersBindByPosition()
        Using db = NewDb()
            ' The @ names are bound by position, not by name: 1, "a-1" and "Ravi Kumar" fill the
            ' three values in order.
            db.Exec("insert into T_Cust (Id, Doc_No, Name) values (@Id, @No, @Name)", 1, "a-1", "Ravi Kumar")
            db.Exec("insert into T_Cust (Id, Doc_No, Name) values (?, ?, ?)", 2, "a-2", "anil")
            Assert.Equal(1, db.Table("select * from T_Cust where Name='RAVI KUMAR'").Rows.Count)
            ' 'A-%' matches 'a-1' and 'a-2' only because LIKE ignores case; Id>0 holds for both
            ' rows.
            Assert.Equal(2, db.Table("select * from T_Cust where Doc_No like ? and Id>?", "A-%", 0).Rows.Count)
            Dim t = db.Table("select Name from T_Cust order by Name")
            ' A case-sensitive ordinal sort would put "Ravi Kumar" (R=82) before "anil" (a=97), so
            ' "anil" first shows that ordering ignores case.
            Assert.Equal("anil", t.Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsStayErrors()
        Using db = NewDb()
            Assert.ThrowsAny(Of Exception)(Sub() db.Table("select * from No_Such_tb"))
            Assert.ThrowsAny(Of Exception)(Sub() db.Table("select No_Col from T_Doc"))
            Assert.ThrowsAny(Of Exception)(Sub() db.Exec("select * from T_Doc where where Id=1"))
            ' The statement has a placeholder but no value is given for it, which must be an
            ' error.
            Assert.ThrowsAny(Of Exception)(Sub() db.Table("select * from T_Doc where Id=?"))
            ' A command on a connection with a pending transaction must take part in it.
            Using con As New OleDbConnection(db.ConStr)
                con.Open()
                Dim tx = con.BeginTransaction()
                ' The command's Transaction is left unset, so executing it while the connection
                ' has an open transaction must throw.
                Dim cmd As New OleDbCommand("insert into T_Cust (Id) values (1)", con)
                Assert.Throws(Of InvalidOperationException)(Sub() cmd.ExecuteNonQuery())
                tx.Rollback()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConnectionsShareTheFileWhileOneHoldsATransaction()
        Using db = NewDb()
            Dim a As New OleDbConnection(db.ConStr)
            Dim b As New OleDbConnection(db.ConStr)
            a.Open()
            b.Open()
            Dim tx = a.BeginTransaction()
            Dim ins As New OleDbCommand("insert into T_Cust (Id, Name) values (1, 'x')", a)
            ins.Transaction = tx
            ' The insert runs inside a's transaction and reports one row.
            Assert.Equal(1, ins.ExecuteNonQuery())
            ' The other connection reads while the transaction is open, and sees only committed rows.
            Dim rd = New OleDbCommand("select count(*) from T_Cust", b).ExecuteReader()
            Assert.True(rd.Read())
            ' b reads during a's open transaction and must count 0, because the insert is not yet
            ' committed.
            Assert.Equal(0L, CLng(rd(0)))
            rd.Close()
            tx.Commit()
            ' After the commit, the same count on b sees the row.
            Assert.Equal(1L, CLng(New OleDbCommand("select count(*) from T_Cust", b).ExecuteScalar()))
            a.Close()
            b.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TablesWhoseNameStartsWithADigit()
        Using db = NewDb()
            db.Exec("create table 1_Challan_tb (Chl_No TEXT, Qty DOUBLE)")
            ' With no column list, the values fill the columns in table order: Chl_No='5' and
            ' Qty=2.5.
            db.Exec("insert into 1_Challan_tb values ('5', 2.5)")
            Dim t = db.Table("select * from 1_Challan_tb c where c.Chl_No='5'")
            Assert.Equal(2.5, CDbl(t.Rows(0)("Qty")))
        End Using
    End Sub

End Class
