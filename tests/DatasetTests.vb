Imports Dataset_OLEDB

Public Class DatasetTests
    Inherits FormTest(Of frmDatasetOLEDB)

    Public Sub New()
        MyBase.New(p_odbConn)
    End Sub

    ''' <summary>
    ''' After Start, runs one query and returns the only table in the DataSet. Single fails unless
    ''' exactly one table is left, and cmdUpdate is enabled only once Fill has succeeded.
    ''' </summary>
    Private Function StartAndQuery() As DataTable
        Start()
        m_frm.cmdQuery.PerformClick()
        Assert.True(m_frm.cmdUpdate.Enabled)
        Return m_frm.dsOracle.Tables.Cast(Of DataTable).Single()
    End Function

    ''' <summary>
    ''' Takes the EMPNO of each row as Decimal, in table order, so the comparisons below also check
    ''' the order the rows came in.
    ''' </summary>
    Private Shared Function Empnos(ByVal tbl As DataTable) As Decimal()
        Return tbl.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("EMPNO"))).ToArray()
    End Function

    <Fact>
    Public Sub StartsWithUpdateDisabledAndCancelClosesIt()
        Dim blnUpdate As Boolean = True
        Answer("frmLogonOLEDB",
            Sub(dlg)
                ' Read while the logon dialog is still open, so it catches the state Load set
                ' before any query.
                blnUpdate = m_frm.cmdUpdate.Enabled
                CType(dlg.Controls("cmdCancel"), Button).PerformClick()
            End Sub)
        m_frm.Show()
        ' Cancel on the logon dialog makes tmrLoad_Tick close the main form, which leaves it
        ' disposed.
        Assert.True(Pump(Function() m_frm.IsDisposed))
        Assert.False(blnUpdate)
    End Sub

    <Fact>
    Public Sub QueryFillsOneTableInEmpnoOrderAndASecondQueryReplacesIt()
        Dim tbl As DataTable = StartAndQuery()
        Assert.Equal({7369D, 7499D, 7698D, 7839D, 7876D, 7902D}, Empnos(tbl))
        ' The rows that the grid shows when Table1 is opened.
        Dim grid = m_frm.dgrdDataset
        Dim shown = Function() CType(CType(grid.BindingContext(grid.DataSource, "Table1"), CurrencyManager).List, DataView).Table
        Assert.Same(tbl, shown())

        ' An unsaved new row and a row deleted in the database must both vanish, because each
        ' query drops the old table and fills a new one.
        tbl.Rows.Add(7999)
        Sql("DELETE FROM emp WHERE empno = $1", 7698D)
        m_frm.cmdQuery.PerformClick()
        tbl = m_frm.dsOracle.Tables.Cast(Of DataTable).Single()
        Assert.Equal({7369D, 7499D, 7839D, 7876D, 7902D}, Empnos(tbl))
        ' The new BindingContext set by the query moves the grid onto the new table instead of the
        ' removed one.
        Assert.Same(tbl, shown())
    End Sub

    <Fact>
    Public Sub UpdateWritesAChangedCellANewRowAndADeletedRow()
        Dim tbl As DataTable = StartAndQuery()
        tbl.Rows(0)("ENAME") = "SMYTHE"
        tbl.Rows.Add(7999, "NEWMAN", "CLERK", 7902, #1/2/1990#, 950, Nothing, 20)
        ' In the order checked earlier, index 5 is EMPNO 7902. The added 7999 row sits at index 6,
        ' so it is not the one deleted.
        tbl.Rows(5).Delete()

        Dim msg = NextMessage()
        m_frm.cmdUpdate.PerformClick()
        Assert.Null(msg.Value)
        Assert.Equal("SMYTHE", Sql("SELECT ename FROM emp WHERE empno = $1", 7369D))
        Assert.Equal("NEWMAN 1990-01-02 950.00", Sql("SELECT ename || ' ' || hiredate || ' ' || sal FROM emp WHERE empno = $1", 7999D))
        Assert.Equal(0L, Sql("SELECT count(*) FROM emp WHERE empno = $1", 7902D))
    End Sub

    <Fact>
    Public Sub UpdateShowsTheConcurrencyErrorAndKeepsTheRowsWrittenBeforeIt()
        Dim tbl As DataTable = StartAndQuery()
        ' Changing the SAL of 7499 outside the form makes that row's original values stale, so its
        ' UPDATE matches nothing.
        Sql("UPDATE emp SET sal = $1 WHERE empno = $2", 1700D, 7499D)
        tbl.Rows(0)("ENAME") = "SMYTHE"
        tbl.Rows(1)("ENAME") = "ALLAN"

        Dim msg = NextMessage()
        m_frm.cmdUpdate.PerformClick()
        Assert.Contains("Concurrency violation", msg.Value)
        ' Row 0 (7369) was written before row 1 (7499) failed, so SMYTHE stays and ALLEN keeps its
        ' old name.
        Assert.Equal("SMYTHE", Sql("SELECT ename FROM emp WHERE empno = $1", 7369D))
        Assert.Equal("ALLEN", Sql("SELECT ename FROM emp WHERE empno = $1", 7499D))
    End Sub

    <Fact>
    Public Sub StatusTableTakesRowsThroughItsColumnsAndRaisesItsFourEvents()
        Dim tbl As New dsMono.statusDataTable
        Dim row As dsMono.statusRow = CType(tbl.NewRow(), dsMono.statusRow)
        Dim seen As New List(Of String)
        AddHandler tbl.statusRowChanging, Sub(s, e) seen.Add("Changing " & e.Action.ToString() & " " & CStr(e.Row(tbl.DescripcionStatColumn)))
        AddHandler tbl.statusRowChanged, Sub(s, e) seen.Add("Changed " & e.Action.ToString() & " " & CStr(e.Row(tbl.DescripcionStatColumn)))
        AddHandler tbl.statusRowDeleting, Sub(s, e) seen.Add("Deleting " & e.Action.ToString() & " " & (e.Row Is row))
        AddHandler tbl.statusRowDeleted, Sub(s, e) seen.Add("Deleted " & e.Action.ToString() & " " & (e.Row Is row))

        ' Changes on a row that is still detached raise no events; the first two events come from
        ' Rows.Add.
        row(tbl.StatusIDColumn) = 1
        row(tbl.DescripcionStatColumn) = "Activo"
        tbl.Rows.Add(row)
        ' Setting a column of an attached row outside BeginEdit raises Changing and Changed with
        ' Action Change at once.
        row(tbl.DescripcionStatColumn) = "Baja"
        row.Delete()

        Assert.Equal("status", tbl.TableName)
        Assert.Equal({GetType(Integer), GetType(String)}, {tbl.StatusIDColumn.DataType, tbl.DescripcionStatColumn.DataType})
        Assert.Equal({"Changing Add Activo", "Changed Add Activo", "Changing Change Baja", "Changed Change Baja",
                      "Deleting Delete True", "Deleted Delete True"}, seen)
    End Sub

End Class
