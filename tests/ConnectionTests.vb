Imports Fresh.Windows.Controls

''' <summary>ClsConnection against the SQL Server stand-in, on the database that tests/run makes fresh.</summary>
Public Class ConnectionTests
    Private ReadOnly Conn As New ClsConnection

    <Fact>
    Public Sub ReturnTableReadsTheSeededRows()
        Dim Dt As New DataTable
        ' The third argument becomes the DataTable's name; the count of three and the first unit
        ' name depend on the seeded UnitMaster rows of the fresh database.
        ClsConnection.ReturnTable("SELECT UnitID, UnitName FROM UnitMaster ORDER BY UnitID", Dt, "Unit")
        Assert.Equal("Unit", Dt.TableName)
        Assert.Equal(3, Dt.Rows.Count)
        Assert.Equal(GetType(Integer), Dt.Columns("UnitID").DataType)
        Assert.Equal("Numbers", Dt.Rows(0)("UnitName"))
    End Sub

    <Fact>
    Public Sub NextNoIsOneOnAnEmptyTableAndMaxPlusOneAfter()
        Assert.Equal(1, Conn.NextNo("Make", "MakeID", "MakeName = 'None such'"))
        ' The expected 7 is one more than the highest LedgerID among the seeded ledgers.
        Assert.Equal(7, Conn.NextNo("Ledger", "LedgerID"))
        ' The column argument can be an expression; with no voucher in year 1 yet, the result
        ' falls back to 1.
        Assert.Equal(1, Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =1"))
    End Sub

    <Fact>
    Public Sub CompareStringIgnoresCaseAsSqlServerDoes()
        ' This is true only because the match ignores case, as the seeded user is the 'Admin' that
        ' App.Mdi logs in with.
        Assert.True(Conn.CompareString("SELECT UserName FROM UserMaster WHERE UserName ='ADMIN'"))
        Assert.False(Conn.CompareString("SELECT UserName FROM UserMaster WHERE UserName ='nobody'"))
    End Sub

    <Fact>
    Public Sub RolledBackTransactionLeavesNoRow()
        Dim Cn As SqlClient.SqlConnection = ClsConnection.Connect
        Dim Trn As SqlClient.SqlTransaction = Cn.BeginTransaction()
        ' The insert runs inside the transaction, so after the rollback a later query on a new
        ' command must find no row 901.
        Conn.ExecuteQry("INSERT INTO WorkType (WorkTypeID, WorkType) VALUES (901, 'Rolled back')", Trn)
        Trn.Rollback()
        Assert.False(Conn.CompareString("SELECT WorkTypeID FROM WorkType WHERE WorkTypeID = 901"))
    End Sub

    <Fact>
    Public Sub ReturnBlankTableGivesColumnsKeyAndNoRows()
        Dim Dt As DataTable = Nothing
        Conn.ReturnBlankTable("SELECT * FROM AccountVoucherDet", Dt)
        Assert.Equal(0, Dt.Rows.Count)
        Assert.Equal(GetType(Double), Dt.Columns("DrAmount").DataType)
        ' The detail table's primary key has two columns, and ReturnBlankTable must carry both
        ' over with the typed columns.
        Assert.Equal(2, Dt.PrimaryKey.Length)
    End Sub

    <Fact>
    Public Sub DemoLimitIsOverAtTenRows()
        Try
            For i As Integer = 1 To 9
                Conn.ExecuteQry("INSERT INTO AccountVoucher (VoucherID, VoucherNo, YearID) VALUES (" & 900 + i & ", 'D', 1)")
            Next
            ' Nine added vouchers keep the count under the limit, and the tenth, VoucherID 910,
            ' reaches it; both counts assume year 1 starts empty.
            Assert.False(ClsConnection.DemoLimitIsover())
            Conn.ExecuteQry("INSERT INTO AccountVoucher (VoucherID, VoucherNo, YearID) VALUES (910, 'D', 1)")
            Assert.True(ClsConnection.DemoLimitIsover())
        Finally
            ' The Finally removes every voucher above 900 even when an assert fails, so later
            ' tests see the original count.
            Conn.ExecuteQry("DELETE FROM AccountVoucher WHERE VoucherID > 900")
        End Try
    End Sub
End Class
