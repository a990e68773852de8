' Shows a logon dialog once the form has opened, then loads the rows returned by the OLE DB
' adapter's select command into a grid, and writes edits back through the same adapter. m_tblRst
' links the two buttons: each query replaces it, and only a successful fill enables Update, which
' saves that table's changes. Errors appear in a message box and the cursor is restored.
Option Explicit On 
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmDatasetOLEDB

    ''' <summary>
    ''' Replaced by each query; Update sends this table's changed rows to the database.
    ''' </summary>
    Private m_tblRst As DataTable

    Public Sub New()
        MyBase.New()
        '
        ' Windows フォーム デザイナ サポートに必要です。
        '
        InitializeComponent()
    End Sub

    ' メイン エントリ ポイント
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmDatasetOLEDB)
    End Sub

    Private Sub frmDatasetOLEDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '-- 更新ボタンを使用不可

        Me.cmdUpdate.Enabled = False

        '-- ログオン タイマーを使用

        Me.tmrLoad.Enabled = True

    End Sub

#Region " ログオン処理 "

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick

        Dim dlgWk As New frmLogonOLEDB

        '-- ログオン画面表示終了を待つ

        Dim rtn As MsgBoxResult
        ' Stopped before the modal dialog opens, because its message loop would otherwise let the
        ' timer tick again and open a second logon.
        Me.tmrLoad.Enabled = False

        '-- ログオン画面表示

        Me.Cursor = Cursors.WaitCursor
        ' DialogResult.Cancel has the same value, 2, as MsgBoxResult.Cancel, so the test below
        ' matches a cancelled dialog.
        rtn = dlgWk.ShowDialog()
        dlgWk.Dispose()
        dlgWk = Nothing
        Me.Cursor = Cursors.Default

        '-- キャンセルボタンが押されている場合は終了

        If rtn = MsgBoxResult.Cancel Then Me.Close()

    End Sub

#End Region

#Region " クエリ処理 "

    Private Sub cmdQuery_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles cmdQuery.Click

        Dim strMsg As String
        Dim tblsWk As DataTableCollection = Me.dsOracle.Tables
        Try

            '-- カーソルをビジー状態に変更

            Me.Cursor = Cursors.WaitCursor

            '-- 更新ボタンを使用不可

            Me.cmdUpdate.Enabled = False

            '-- テーブルの作成 -----------------------------------

            '-- 既存の EMPテーブルの削除

            While tblsWk.Count > 0
                ' Removing from the end empties the collection, so the table added next is the
                ' only one.
                tblsWk.RemoveAt(tblsWk.Count - 1)
            End While

            '-- EMP テーブルの追加

            m_tblRst = tblsWk.Add()

            '-- Dataset へテーブルデータを転送

            Me.odbadpDataset.DeleteCommand.Connection = p_odbConn
            ' All four commands get p_odbConn, so Fill and the later Update both go through it.
            Me.odbadpDataset.SelectCommand.Connection = p_odbConn
            Me.odbadpDataset.InsertCommand.Connection = p_odbConn
            Me.odbadpDataset.UpdateCommand.Connection = p_odbConn

            ' Fill builds the columns from the select result; if it throws, Update stays disabled.
            Me.odbadpDataset.Fill(m_tblRst)

            '-- 更新ボタンを使用可

            ' A fresh BindingContext, so the grid drops the list it keeps for the removed Table1.
            Me.dgrdDataset.BindingContext = New BindingContext()
            Me.dgrdDataset.Refresh()
            Me.cmdUpdate.Enabled = True

            '----------------------------------------------------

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

#End Region

#Region " 更新処理 "

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles cmdUpdate.Click

        Dim strMsg As String
        ' Update is enabled only after a successful fill, so here m_tblRst holds the last queried
        ' table.
        Try

            '-- カーソルをビジー状態に変更

            Me.Cursor = Cursors.WaitCursor

            '-- Dataset よりデータ更新

            Me.odbadpDataset.Update(m_tblRst)

            '----------------------------------------------------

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

#End Region

End Class
