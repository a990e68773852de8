' Shows one employee row from SCOTT.EMP and writes edits back, using the OLE DB connection
' p_odbConn, which is not set in this class. Load clears the fields and starts tmrLoad. The
' timer's first tick shows the logon dialog and closes the form on Cancel. Query runs the SQL held
' in lblSQL with txtParam as its one parameter, fills the fields from the first row, and only then
' enables Update. Update re-runs that SQL with the shown EMPNO to choose between UPDATE and
' INSERT, then rebinds parameters in placeholder order. Each handler builds and disposes its own
' command and reports any exception in a message box.
Option Strict On
Option Explicit On 

Imports System.Data.OleDb

Public Class frmParamOLEDB
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' STAThread is required for Windows Forms and the modal dialogs this form opens; closing the
    ''' form ends Application.Run.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmParamOLEDB)
    End Sub 'Main

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region
    Private Sub frmParamOLEDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 7876 is only the starting key for the first query; the user can change it before
        ' pressing Query.
        txtParam.Text = "7876"
        txtEMPNO.Text = ""
        txtENAME.Text = ""
        txtJOB.Text = ""
        txtHIREDATE.Text = ""
        txtSAL.Text = ""
        txtDEPTNO.Text = ""

        ' Update is enabled only after a successful query has filled the fields, so it cannot run
        ' on blank or leftover values.
        cmdUpdate.Enabled = False
        ' The logon dialog is opened from the timer rather than from Load, so it waits until the
        ' message loop is running.
        tmrLoad.Enabled = True
    End Sub

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick
        Dim frmDlg As New frmLogonOLEDB

        ' The timer is turned off before ShowDialog so that the logon dialog opens only once.
        tmrLoad.Enabled = False

        Cursor = Cursors.WaitCursor
        ' Cancel closes the main form, which ends the application started by Main.
        If frmDlg.ShowDialog() = MsgBoxResult.Cancel Then
            Close()
        End If
        frmDlg.Dispose()
        frmDlg = Nothing
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuery.Click
        Dim odbCmd As New OleDbCommand
        Dim odbParm As OleDbParameter
        Dim odbReader As OleDbDataReader
        Dim strSQL As String
        Dim strMsg As String

        ' The label's text is the query. It must hold exactly one placeholder, because only VAR is
        ' bound below.
        strSQL = lblSQL.Text.Trim

        Try
            Cursor = Cursors.WaitCursor
            cmdUpdate.Enabled = False

            With odbCmd
                .Connection = p_odbConn                         ' DB
                .CommandText = strSQL                           ' SQL

                ' パラメタ オブジェクトを追加する
                odbParm = .Parameters.Add("VAR", OleDbType.Decimal)
                ' The trimmed text is bound to a Decimal parameter, so a non-numeric key raises an
                ' exception that the Catch reports.
                odbParm.Value = txtParam.Text.Trim

                ' オブジェクトを作る
                odbReader = .ExecuteReader()

                ' テキストボックスにセット
                If odbReader.Read Then                          ' 取れる時は表示
                    ' Only the first row is read. For example, EMPNO 12 shows as 0012, DEPTNO 7 as
                    ' 07, and SAL 1100 as 1100.00.
                    txtEMPNO.Text = Format(odbReader.Item("EMPNO"), "0000")
                    txtENAME.Text = CStr(odbReader.Item("ENAME"))
                    txtJOB.Text = CStr(odbReader.Item("JOB"))
                    ' The yyyy/MM/dd format matches the TO_DATE mask in cmdUpdate_Click, so an
                    ' unedited date writes back unchanged.
                    txtHIREDATE.Text = Format(odbReader.Item("HIREDATE"), "yyyy/MM/dd")
                    txtSAL.Text = Format(odbReader.Item("SAL"), "####0.00")
                    txtDEPTNO.Text = Format(odbReader.Item("DEPTNO"), "00")

                    cmdUpdate.Enabled = True                    ' UPDATE が有効
                Else                                            ' 取れないときはクリア
                    ' Clearing on a miss keeps an earlier employee's values off screen while
                    ' Update stays disabled.
                    txtEMPNO.Text = ""
                    txtENAME.Text = ""
                    txtJOB.Text = ""
                    txtHIREDATE.Text = ""
                    txtSAL.Text = ""
                    txtDEPTNO.Text = ""
                End If
            End With
        Catch                                           ' Exception が発生した時
            strMsg = ErrorToString()
            MsgBox(strMsg, MsgBoxStyle.Exclamation, Text)
        Finally                                         ' 必ず実行される場所
            If Not odbCmd Is Nothing Then
                If Not odbReader Is Nothing AndAlso Not odbReader.IsClosed Then
                    odbReader.Close()
                End If
                odbCmd.Parameters.RemoveAt("VAR")
                odbCmd.Dispose()
            End If

            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim odbCmd As New OleDbCommand
        Dim odbParm As OleDbParameter
        Dim odbReader As OleDbDataReader
        Dim strSQL As String
        Dim strMsg As String
        Dim blnFound As Boolean

        strSQL = lblSQL.Text.Trim

        Try
            Cursor = Cursors.WaitCursor
            ' Update is disabled here and turned on again only by a query that finds a row, so
            ' each update needs a fresh query first.
            cmdUpdate.Enabled = False

            With odbCmd
                .Connection = p_odbConn                         ' DB
                .CommandText = strSQL                           ' SQL

                ' パラメタ オブジェクトを追加する
                odbParm = .Parameters.Add("VAR", OleDbType.Decimal)
                ' The row shown in the fields is written, whatever txtParam holds by now.
                odbParm.Value = txtEMPNO.Text
                odbReader = .ExecuteReader()
                ' A row matching the shown EMPNO selects UPDATE; no row selects INSERT.
                blnFound = odbReader.Read
                ' UPDATE or INSERT
                If blnFound Then
                    ' Five SET placeholders plus VAR in the WHERE clause make six, matching the
                    ' six parameters bound below in that order.
                    strSQL = "UPDATE SCOTT.EMP SET " & _
                             "ENAME=:ENAME," & _
                             "JOB=:JOB," & _
                             "HIREDATE=TO_DATE(:HIREDATE" & _
                             ",'YYYY/MM/DD')," & _
                             "SAL=:SAL," & _
                             "DEPTNO=:DEPTNO " & _
                             "WHERE EMPNO=:VAR"
                Else
                    ' Six placeholders, with EMPNO first, match the six parameters added next in
                    ' the same order.
                    strSQL = "INSERT INTO SCOTT.EMP " & _
                             "       (EMPNO,ENAME,JOB,HIREDATE,SAL,DEPTNO) " & _
                             "VALUES (:EMPNO,:ENAME,:JOB," & _
                                              "TO_DATE(:HIREDATE" & _
                                              ",'YYYY/MM/DD'),:SAL,:DEPTNO" & _
                                              ")"
                End If

                ' The reader must be closed before the same command and connection run another
                ' statement.
                odbReader.Close()

                ' UPDATE or INSERT
                .CommandText = strSQL
                ' OleDbCommand binds parameters by position. VAR is taken out and, for UPDATE
                ' only, added again last, so it lines up with the trailing WHERE EMPNO=:VAR.
                .Parameters.Remove(odbParm)
                If Not blnFound Then
                    .Parameters.Add("EMPNO", OleDbType.VarChar).Value = txtEMPNO.Text
                End If
                .Parameters.Add("ENAME", OleDbType.VarChar).Value = txtENAME.Text.Trim
                .Parameters.Add("JOB", OleDbType.VarChar).Value = txtJOB.Text.Trim
                ' HIREDATE is trimmed for UPDATE only; INSERT passes the text exactly as typed.
                .Parameters.Add("HIREDATE", OleDbType.VarChar).Value = If(blnFound, txtHIREDATE.Text.Trim, txtHIREDATE.Text)
                .Parameters.Add("SAL", OleDbType.VarChar).Value = txtSAL.Text.Trim
                .Parameters.Add("DEPTNO", OleDbType.VarChar).Value = txtDEPTNO.Text.Trim
                If blnFound Then .Parameters.Add(odbParm)
                odbParm.Value = txtEMPNO.Text
                .ExecuteNonQuery()
            End With
        Catch                                           ' Exception が発生した時
            strMsg = ErrorToString()
            MsgBox(strMsg, MsgBoxStyle.Exclamation, Text)
        Finally                                         ' 必ず実行される場所
            If Not odbCmd Is Nothing Then
                If Not odbReader Is Nothing AndAlso Not odbReader.IsClosed Then
                    odbReader.Close()
                End If
                ' VAR is still attached only on the UPDATE path, or when an exception came before
                ' its removal, so the Contains check prevents removing a parameter that is absent.
                If odbCmd.Parameters.Contains("VAR") Then odbCmd.Parameters.RemoveAt("VAR")
                odbCmd.Dispose()
            End If

            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdGetSQLAREA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetSQLAREA.Click
        Dim frmSQL As New frmSQLAreaOLEDB

        ' The SQL area form is shown modeless, so the main form stays usable while it is open.
        frmSQL.Show()
    End Sub

End Class
