' A logon dialog that builds an OLE DB connection string from the chosen provider, data source,
' user ID and password, then opens the shared module connection with it. On success it returns
' DialogResult.OK and closes; on failure it shows the error and stays open. The option button
' toggles the form between two heights, enabling the provider list only when expanded.
Imports System
Imports System.Data.OleDb

Public Class frmLogonOLEDB

    ''' <summary>
    ''' The height check compares against this value, so any other height counts as expanded.
    ''' </summary>
    Const pclngHeightMin As Long = 190
    Const pclngHeightMax As Long = 240

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム Logon ADO.NET (OLEDB) で必要です。
        InitializeComponent()

        ' Windows フォーム デザイナーの初期化より後に初期化処理を追加してください
    End Sub

    Private Sub frmLogonOLEDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts collapsed, with the provider list hidden and disabled.
        Me.Height = pclngHeightMin

        'デフォルト値をセット
        Me.cboProvider.Items.Add("OraOLEDB.Oracle")
        Me.cboProvider.Items.Add("MSDAORA")
        Me.cboProvider.SelectedIndex = 0
        Me.cboProvider.Enabled = False

    End Sub

    Private Sub cmdOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOption.Click

        If Me.Height = pclngHeightMin Then
            Me.Height = pclngHeightMax
            Me.cmdOption.Text = "オプション(&O)<<"
            Me.cboProvider.Enabled = True
        Else
            Me.Height = pclngHeightMin
            Me.cmdOption.Text = "オプション(&O)>>"
            Me.cboProvider.Enabled = False
        End If

    End Sub

    Private Sub cmdLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogon.Click

        Dim strCnct As String
        Dim pstrMSG As String
        Dim cnctBuilder As New OleDbConnectionStringBuilder

        cnctBuilder.Provider = Convert.ToString(Me.cboProvider.SelectedItem)
        ' Each field is trimmed, so surrounding spaces never reach the connection string.
        cnctBuilder("Data Source") = Trim(Me.txtService.Text)
        cnctBuilder("User id") = Trim(Me.txtUserID.Text)
        cnctBuilder("Password") = Trim(Me.txtPasswd.Text)
        strCnct = cnctBuilder.ConnectionString

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opening the module-level connection leaves it open for callers once the dialog
            ' returns OK.
            p_odbConn.ConnectionString = strCnct
            p_odbConn.Open()

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch
            pstrMSG = ErrorToString()
            MsgBox(pstrMSG, vbExclamation, Me.Text)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
