' Lets the user look up one employee record through OLE DB. On load, the form clears its fields
' and starts a timer, so the logon dialog opens only after the form is visible; cancelling that
' dialog closes the form. The query button runs the SQL held in lblSQL over the connection
' p_odbConn and shows the first row it returns. Any error appears in a message box.
Imports System.Data.OleDb
Public Class frmSelectOLEDB

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    Private Sub frmSelectOLEDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面情報をクリア
        txtEMPNO.Text = ""
        txtENAME.Text = ""
        txtJOB.Text = ""
        txtHIREDATE.Text = ""
        txtSAL.Text = ""
        txtDEPTNO.Text = ""

        'フォーム表示後、DB接続処理へ
        tmrLoad.Enabled = True
    End Sub

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick
        Dim frmDlg As System.Windows.Forms.Form

        ' The timer is stopped first so it cannot tick again while the modal dialog is open, so
        ' the dialog appears only once.
        tmrLoad.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        '接続情報入力画面をモーダル表示
        frmDlg = New frmLogonOLEDB
        ' ShowDialog returns a DialogResult, and this test works because DialogResult.Cancel and
        ' MsgBoxResult.Cancel both have the value 2.
        If frmDlg.ShowDialog = MsgBoxResult.Cancel Then
            frmDlg.Dispose()
            frmDlg = Nothing

            '「キャンセル」ボタンが押された場合、アプリケーションを終了
            Me.Close()
        Else
            frmDlg.Dispose()
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuery.Click
        Dim sSQL As String
        Dim odbComm As New OleDbCommand()
        Dim odbReader As OleDbDataReader
        Dim sMSG As String

        sSQL = lblSQL.Text.Trim()  '実行するＳＱＬ

        '例外制御を開始
        Try
            'カーソル変更
            Me.Cursor = Cursors.WaitCursor

            '実行するSQL文とDBコネクションをセット
            odbComm.Connection = p_odbConn
            odbComm.CommandText = sSQL

            'SQLを実行し、実行結果のDataReaderを取得
            odbReader = odbComm.ExecuteReader()

            ' Only the first row is shown and any further rows are ignored; when no row comes
            ' back, the fields are cleared instead.
            If odbReader.Read Then
                ' A zero-padded pattern, so 7369 stays "7369" and 12 becomes "0012".
                txtEMPNO.Text = Format(odbReader("EMPNO"), "0000")
                txtENAME.Text = odbReader("ENAME")
                txtJOB.Text = odbReader("JOB")
                txtHIREDATE.Text = Format(odbReader("HIREDATE"), "yyyy/MM/dd")
                ' Two decimals are always shown, so 800 becomes "800.00" and 1250.5 becomes
                ' "1250.50".
                txtSAL.Text = Format(odbReader("SAL"), "####0.00")
                ' Department 5 becomes "05".
                txtDEPTNO.Text = Format(odbReader("DEPTNO"), "00")
            Else
                txtEMPNO.Text = ""
                txtENAME.Text = ""
                txtJOB.Text = ""
                txtHIREDATE.Text = ""
                txtSAL.Text = ""
                txtDEPTNO.Text = ""
            End If
        Catch
            ' ErrorToString gives the message of the error just caught, which is shown with the
            ' form's title.
            sMSG = ErrorToString()
            MsgBox(sMSG, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            '例外発生に関わらず、必ず行う処理
            'クローズ処理
            If (odbComm IsNot Nothing) Then
                ' If ExecuteReader threw, odbReader was never assigned, so check for Nothing
                ' before closing.
                If (odbReader IsNot Nothing) AndAlso (Not odbReader.IsClosed) Then
                    '(3)データリーダーのクローズ
                    odbReader.Close()
                End If
                '(4)コマンドオブジェクトのクローズ
                odbComm.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
