Partial Class frmLogonOLEDB
    Inherits System.Windows.Forms.Form

#Region " Windows コードでは変更しないでください "

    'フォームは、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。
    ' コード エディタを使って変更しないでください。
    Friend WithEvents lblProvider As System.Windows.Forms.Label
    Friend WithEvents cboProvider As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOption As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblUserID = New System.Windows.Forms.Label
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.txtPasswd = New System.Windows.Forms.TextBox
        Me.lblPasswd = New System.Windows.Forms.Label
        Me.txtService = New System.Windows.Forms.TextBox
        Me.lblService = New System.Windows.Forms.Label
        Me.cmdLogon = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOption = New System.Windows.Forms.Button
        Me.cboProvider = New System.Windows.Forms.ComboBox
        Me.lblProvider = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblUserID
        '
        Me.lblUserID.Location = New System.Drawing.Point(24, 16)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(80, 19)
        Me.lblUserID.TabIndex = 0
        Me.lblUserID.Text = "ユーザID(&U):"
        Me.lblUserID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(104, 16)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(216, 19)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.Text = "txtUserID"
        '
        'txtPasswd
        '
        Me.txtPasswd.Location = New System.Drawing.Point(104, 48)
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswd.Size = New System.Drawing.Size(216, 19)
        Me.txtPasswd.TabIndex = 3
        Me.txtPasswd.Text = "txtPasswd"
        '
        'lblPasswd
        '
        Me.lblPasswd.Location = New System.Drawing.Point(24, 48)
        Me.lblPasswd.Name = "lblPasswd"
        Me.lblPasswd.Size = New System.Drawing.Size(80, 19)
        Me.lblPasswd.TabIndex = 2
        Me.lblPasswd.Text = "パスワード(&P):"
        Me.lblPasswd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtService
        '
        Me.txtService.Location = New System.Drawing.Point(104, 80)
        Me.txtService.Name = "txtService"
        Me.txtService.Size = New System.Drawing.Size(216, 19)
        Me.txtService.TabIndex = 5
        Me.txtService.Text = "txtService"
        '
        'lblService
        '
        Me.lblService.Location = New System.Drawing.Point(24, 80)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.Size(80, 19)
        Me.lblService.TabIndex = 4
        Me.lblService.Text = "サービス(&S):"
        Me.lblService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdLogon
        '
        Me.cmdLogon.Location = New System.Drawing.Point(16, 120)
        Me.cmdLogon.Name = "cmdLogon"
        Me.cmdLogon.Size = New System.Drawing.Size(96, 24)
        Me.cmdLogon.TabIndex = 6
        Me.cmdLogon.Text = "ログオン(&L)"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(128, 120)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 24)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "取消(&C)"
        '
        'cmdOption
        '
        Me.cmdOption.Location = New System.Drawing.Point(240, 120)
        Me.cmdOption.Name = "cmdOption"
        Me.cmdOption.Size = New System.Drawing.Size(96, 24)
        Me.cmdOption.TabIndex = 8
        Me.cmdOption.Text = "オプション(&O)>>"
        '
        'cboProvider
        '
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.Location = New System.Drawing.Point(104, 173)
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(216, 20)
        Me.cboProvider.TabIndex = 10
        '
        'lblProvider
        '
        Me.lblProvider.Location = New System.Drawing.Point(24, 173)
        Me.lblProvider.Name = "lblProvider"
        Me.lblProvider.Size = New System.Drawing.Size(80, 20)
        Me.lblProvider.TabIndex = 9
        Me.lblProvider.Text = "プロバイダ(&D):"
        Me.lblProvider.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmLogonOLEDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(354, 208)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblProvider, Me.cboProvider, Me.cmdOption, Me.cmdCancel, Me.cmdLogon, Me.txtService, Me.lblService, Me.txtPasswd, Me.lblPasswd, Me.txtUserID, Me.lblUserID})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmLogonOLEDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Logon ADO.NET (OLEDB)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblPasswd As System.Windows.Forms.Label
    Friend WithEvents txtService As System.Windows.Forms.TextBox
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents cmdLogon As System.Windows.Forms.Button

#End Region

End Class
