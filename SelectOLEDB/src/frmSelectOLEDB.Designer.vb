Partial Class frmSelectOLEDB
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナーで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.lblSQL = New System.Windows.Forms.Label()
        Me.cmdQuery = New System.Windows.Forms.Button()
        Me.lblEMPNO = New System.Windows.Forms.Label()
        Me.txtEMPNO = New System.Windows.Forms.TextBox()
        Me.txtENAME = New System.Windows.Forms.TextBox()
        Me.lblENAME = New System.Windows.Forms.Label()
        Me.txtJOB = New System.Windows.Forms.TextBox()
        Me.lblJOB = New System.Windows.Forms.Label()
        Me.txtHIREDATE = New System.Windows.Forms.TextBox()
        Me.lblHIREDATE = New System.Windows.Forms.Label()
        Me.txtSAL = New System.Windows.Forms.TextBox()
        Me.lblSAL = New System.Windows.Forms.Label()
        Me.txtDEPTNO = New System.Windows.Forms.TextBox()
        Me.lblDEPTNO = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tmrLoad
        '
        Me.tmrLoad.Interval = 1
        '
        'lblSQL
        '
        Me.lblSQL.Location = New System.Drawing.Point(8, 24)
        Me.lblSQL.Name = "lblSQL"
        Me.lblSQL.Size = New System.Drawing.Size(296, 24)
        Me.lblSQL.TabIndex = 0
        Me.lblSQL.Text = "SELECT * FROM SCOTT.EMP WHERE EMPNO=7876"
        Me.lblSQL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdQuery
        '
        Me.cmdQuery.Location = New System.Drawing.Point(312, 24)
        Me.cmdQuery.Name = "cmdQuery"
        Me.cmdQuery.Size = New System.Drawing.Size(72, 24)
        Me.cmdQuery.TabIndex = 7
        Me.cmdQuery.Text = "&Query"
        '
        'lblEMPNO
        '
        Me.lblEMPNO.Location = New System.Drawing.Point(8, 56)
        Me.lblEMPNO.Name = "lblEMPNO"
        Me.lblEMPNO.Size = New System.Drawing.Size(96, 16)
        Me.lblEMPNO.TabIndex = 8
        Me.lblEMPNO.Text = "EMPNO:"
        Me.lblEMPNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMPNO
        '
        Me.txtEMPNO.Location = New System.Drawing.Point(112, 55)
        Me.txtEMPNO.MaxLength = 4
        Me.txtEMPNO.Name = "txtEMPNO"
        Me.txtEMPNO.Size = New System.Drawing.Size(272, 19)
        Me.txtEMPNO.TabIndex = 9
        Me.txtEMPNO.Text = "txtEMPNO"
        '
        'txtENAME
        '
        Me.txtENAME.Location = New System.Drawing.Point(112, 87)
        Me.txtENAME.MaxLength = 10
        Me.txtENAME.Name = "txtENAME"
        Me.txtENAME.Size = New System.Drawing.Size(272, 19)
        Me.txtENAME.TabIndex = 11
        Me.txtENAME.Text = "txtENAME"
        '
        'lblENAME
        '
        Me.lblENAME.Location = New System.Drawing.Point(8, 88)
        Me.lblENAME.Name = "lblENAME"
        Me.lblENAME.Size = New System.Drawing.Size(96, 16)
        Me.lblENAME.TabIndex = 10
        Me.lblENAME.Text = "ENAME:"
        Me.lblENAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJOB
        '
        Me.txtJOB.Location = New System.Drawing.Point(112, 119)
        Me.txtJOB.MaxLength = 9
        Me.txtJOB.Name = "txtJOB"
        Me.txtJOB.Size = New System.Drawing.Size(272, 19)
        Me.txtJOB.TabIndex = 13
        Me.txtJOB.Text = "txtJOB"
        '
        'lblJOB
        '
        Me.lblJOB.Location = New System.Drawing.Point(8, 120)
        Me.lblJOB.Name = "lblJOB"
        Me.lblJOB.Size = New System.Drawing.Size(96, 16)
        Me.lblJOB.TabIndex = 12
        Me.lblJOB.Text = "JOB:"
        Me.lblJOB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHIREDATE
        '
        Me.txtHIREDATE.Location = New System.Drawing.Point(112, 151)
        Me.txtHIREDATE.Name = "txtHIREDATE"
        Me.txtHIREDATE.Size = New System.Drawing.Size(272, 19)
        Me.txtHIREDATE.TabIndex = 15
        Me.txtHIREDATE.Text = "txtHIREDATE"
        '
        'lblHIREDATE
        '
        Me.lblHIREDATE.Location = New System.Drawing.Point(8, 152)
        Me.lblHIREDATE.Name = "lblHIREDATE"
        Me.lblHIREDATE.Size = New System.Drawing.Size(96, 16)
        Me.lblHIREDATE.TabIndex = 14
        Me.lblHIREDATE.Text = "HIREDATE:"
        Me.lblHIREDATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSAL
        '
        Me.txtSAL.Location = New System.Drawing.Point(112, 183)
        Me.txtSAL.Name = "txtSAL"
        Me.txtSAL.Size = New System.Drawing.Size(272, 19)
        Me.txtSAL.TabIndex = 17
        Me.txtSAL.Text = "txtSAL"
        Me.txtSAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSAL
        '
        Me.lblSAL.Location = New System.Drawing.Point(8, 184)
        Me.lblSAL.Name = "lblSAL"
        Me.lblSAL.Size = New System.Drawing.Size(96, 16)
        Me.lblSAL.TabIndex = 16
        Me.lblSAL.Text = "SAL:"
        Me.lblSAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDEPTNO
        '
        Me.txtDEPTNO.Location = New System.Drawing.Point(112, 215)
        Me.txtDEPTNO.MaxLength = 2
        Me.txtDEPTNO.Name = "txtDEPTNO"
        Me.txtDEPTNO.Size = New System.Drawing.Size(272, 19)
        Me.txtDEPTNO.TabIndex = 19
        Me.txtDEPTNO.Text = "txtDEPTNO"
        '
        'lblDEPTNO
        '
        Me.lblDEPTNO.Location = New System.Drawing.Point(8, 216)
        Me.lblDEPTNO.Name = "lblDEPTNO"
        Me.lblDEPTNO.Size = New System.Drawing.Size(96, 16)
        Me.lblDEPTNO.TabIndex = 18
        Me.lblDEPTNO.Text = "DEPTNO:"
        Me.lblDEPTNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSelectOLEDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(392, 266)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDEPTNO, Me.lblDEPTNO, Me.txtSAL, Me.lblSAL, Me.txtHIREDATE, Me.lblHIREDATE, Me.txtJOB, Me.lblJOB, Me.txtENAME, Me.lblENAME, Me.txtEMPNO, Me.lblEMPNO, Me.cmdQuery, Me.lblSQL})
        Me.Name = "frmSelectOLEDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select ADO.NET (OLEDB)"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    Friend WithEvents cmdQuery As System.Windows.Forms.Button
    Friend WithEvents lblEMPNO As System.Windows.Forms.Label
    Friend WithEvents txtEMPNO As System.Windows.Forms.TextBox
    Friend WithEvents txtENAME As System.Windows.Forms.TextBox
    Friend WithEvents lblENAME As System.Windows.Forms.Label
    Friend WithEvents txtJOB As System.Windows.Forms.TextBox
    Friend WithEvents lblJOB As System.Windows.Forms.Label
    Friend WithEvents txtHIREDATE As System.Windows.Forms.TextBox
    Friend WithEvents lblHIREDATE As System.Windows.Forms.Label
    Friend WithEvents txtSAL As System.Windows.Forms.TextBox
    Friend WithEvents lblSAL As System.Windows.Forms.Label
    Friend WithEvents txtDEPTNO As System.Windows.Forms.TextBox
    Friend WithEvents lblDEPTNO As System.Windows.Forms.Label
End Class
