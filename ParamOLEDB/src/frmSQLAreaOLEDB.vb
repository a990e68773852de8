Option Explicit On 
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Shows the shared SQL area's statements on SCOTT.EMP: a bound query stands as one statement
''' whose EXECUTIONS count up.
''' </summary>
Partial Public Class frmSQLAreaOLEDB

    Public Sub New()
        MyBase.New()
        '
        ' Windows フォーム デザイナ サポートに必要です。
        '
        InitializeComponent()
    End Sub

    Private Sub frmSQLAreaOLEDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strMsg As String
        Dim tblSQL As New DataTable
        Try

            '-- カーソルをビジー状態に変更

            Me.Cursor = Cursors.WaitCursor

            '-- lblSQL の SQL を実行し、結果をグリッドへ

            Me.OleDbSelectCommand1.Connection = p_odbConn
            Me.OleDbSelectCommand1.CommandText = Me.lblSQL.Text.Trim
            Me.OleDbSelectCommand1.Parameters.Add("VAR", OleDbType.VarChar).Value = "%SCOTT.EMP%"

            Me.odbadpSQLArea.Fill(tblSQL)
            Me.dgrdSQLArea.DataSource = tblSQL

            '-- エラー処理

        Catch
            strMsg = ErrorToString()
            MsgBox(strMsg, MsgBoxStyle.Exclamation, Me.Text)

            '-- 後処理

        Finally

            '-- カーソルを元に戻す

            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
