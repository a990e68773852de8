Imports Param_OLEDB

''' <summary>
''' Each test gets a new main form, a closed connection and a reset EMP from FormTest, and logs on
''' through Start when it needs data.
''' </summary>
Public Class ParamTests
    Inherits FormTest(Of frmParamOLEDB)

    Public Sub New()
        MyBase.New(p_odbConn)
    End Sub

    Private Function Fields() As String()
        ' The order matches the expected arrays below: number, name, job, hire date, salary,
        ' department.
        Return {m_frm.txtEMPNO.Text, m_frm.txtENAME.Text, m_frm.txtJOB.Text, m_frm.txtHIREDATE.Text, m_frm.txtSAL.Text, m_frm.txtDEPTNO.Text}
    End Function

    Private Shared Function Row(ByVal empno As Decimal) As Object
        ' concat_ws joins the columns with single spaces, so the server's own formats show, such
        ' as 1988-01-02 and 1234.50, unlike the form's 1988/01/02.
        Return Sql("SELECT concat_ws(' ', empno, ename, job, hiredate, sal, deptno) FROM emp WHERE empno = $1", empno)
    End Function

    <Fact>
    Public Sub StartsWith7876InTheParameterBoxAndCancelClosesIt()
        Dim strParam As String = Nothing
        Answer("frmLogonOLEDB",
            Sub(dlg)
                ' The parameter box is read while the logon dialog is up, before Cancel disposes
                ' the main form.
                strParam = m_frm.txtParam.Text
                CType(dlg.Controls("cmdCancel"), Button).PerformClick()
            End Sub)
        m_frm.Show()
        Assert.True(Pump(Function() m_frm.IsDisposed))
        Assert.Equal("7876", strParam)
    End Sub

    <Fact>
    Public Sub QueryFillsTheFieldsClearsThemForAnUnknownNumberAndShowsTheErrorForANonNumber()
        Start()
        m_frm.cmdQuery.PerformClick()
        Assert.Equal({"7876", "ADAMS", "CLERK", "1987/05/23", "1100.00", "20"}, Fields())
        Assert.True(m_frm.cmdUpdate.Enabled)

        ' No row has 1234, so the fields empty and Update is disabled again.
        m_frm.txtParam.Text = "1234"
        m_frm.cmdQuery.PerformClick()
        Assert.Equal({"", "", "", "", "", ""}, Fields())
        Assert.False(m_frm.cmdUpdate.Enabled)

        m_frm.txtParam.Text = "abc"
        ' The message box is modal and blocks PerformClick, so it must be answered from a timer
        ' registered before the click.
        Dim msg = NextMessage()
        m_frm.cmdQuery.PerformClick()
        Assert.Contains("format", msg.Value)
    End Sub

    <Fact>
    Public Sub UpdateWritesTheEditedFieldsToThatRow()
        Start()
        m_frm.cmdQuery.PerformClick()
        m_frm.txtENAME.Text = "BAKER"
        m_frm.txtJOB.Text = "ANALYST"
        m_frm.txtHIREDATE.Text = "1988/01/02"
        m_frm.txtSAL.Text = "1234.5"
        m_frm.txtDEPTNO.Text = "30"
        ' Changing the parameter to 7369 before Update leaves the SMITH row as it was, showing
        ' that Update writes to the row that was queried.
        m_frm.txtParam.Text = "7369"
        m_frm.cmdUpdate.PerformClick()
        Assert.Equal("7876 BAKER ANALYST 1988-01-02 1234.50 30", Row(7876D))
        Assert.Equal("7369 SMITH CLERK 1980-12-17 800.00 20", Row(7369D))
    End Sub

    <Fact>
    Public Sub UpdateInsertsTheRowAgainWhenItWasDeletedAfterTheQuery()
        Start()
        m_frm.cmdQuery.PerformClick()
        ' The row is removed directly on the server, so the form still holds the values it
        ' queried.
        Sql("DELETE FROM emp WHERE empno = $1", 7876D)
        m_frm.txtENAME.Text = "BAKER"
        Dim msg = NextMessage()
        m_frm.cmdUpdate.PerformClick()
        ' Null means that no message box was shown during the update.
        Assert.Null(msg.Value)
        ' Only the name was edited, so the other columns come back with the values from the first
        ' query.
        Assert.Equal("7876 BAKER CLERK 1987-05-23 1100.00 20", Row(7876D))
    End Sub

    <Fact>
    Public Sub SqlAreaListsTheBoundQueryWithItsExecutionsCountingUp()
        Const strQuery As String = "SELECT * FROM SCOTT.EMP WHERE EMPNO=$1"
        ' coalesce yields 0 when the statement has no row yet, so the count before can be compared
        ' with the count after.
        Dim lngBefore As Long = CLng(Sql("SELECT coalesce(sum(executions), 0) FROM v$sqlarea WHERE sql_text = $1", strQuery))
        Start()
        m_frm.cmdQuery.PerformClick()
        m_frm.txtParam.Text = "7369"
        m_frm.cmdQuery.PerformClick()

        ' The SQL area form stays open, and Single requires exactly one of it.
        m_frm.cmdGetSQLAREA.PerformClick()
        Using frmSQL As frmSQLAreaOLEDB = Application.OpenForms.OfType(Of frmSQLAreaOLEDB)().Single()
            Dim rows = CType(frmSQL.dgrdSQLArea.DataSource, DataTable).Rows.Cast(Of DataRow)()
            ' The matching rows are summed in case the text appears in more than one row; two
            ' queries add 2 executions.
            Assert.Equal(lngBefore + 2, rows.Where(Function(r) CStr(r("SQL_TEXT")) = strQuery).Sum(Function(r) CLng(r("EXECUTIONS"))))
        End Using
    End Sub

End Class
