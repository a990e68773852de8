Partial Public Class frmSQLAreaOLEDB
    Inherits System.Windows.Forms.Form

    'フォームはコンポーネント一覧をクリーンアップするためにオーバーライドされた Dispose を実行します。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使って変更してください。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    Friend WithEvents dgrdSQLArea As System.Windows.Forms.DataGrid
    Friend WithEvents odbadpSQLArea As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblSQL = New System.Windows.Forms.Label
        Me.dgrdSQLArea = New System.Windows.Forms.DataGrid
        Me.odbadpSQLArea = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        CType(Me.dgrdSQLArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSQL
        '
        Me.lblSQL.Location = New System.Drawing.Point(8, 4)
        Me.lblSQL.Name = "lblSQL"
        Me.lblSQL.Size = New System.Drawing.Size(376, 22)
        Me.lblSQL.TabIndex = 0
        Me.lblSQL.Text = "SELECT SQL_TEXT, EXECUTIONS FROM V$SQLAREA WHERE SQL_TEXT LIKE :VAR"
        Me.lblSQL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgrdSQLArea
        '
        Me.dgrdSQLArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrdSQLArea.DataMember = ""
        Me.dgrdSQLArea.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgrdSQLArea.Location = New System.Drawing.Point(0, 32)
        Me.dgrdSQLArea.Name = "dgrdSQLArea"
        Me.dgrdSQLArea.ReadOnly = True
        Me.dgrdSQLArea.Size = New System.Drawing.Size(392, 262)
        Me.dgrdSQLArea.TabIndex = 1
        '
        'odbadpSQLArea
        '
        Me.odbadpSQLArea.SelectCommand = Me.OleDbSelectCommand1
        '
        'frmSQLAreaOLEDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(392, 294)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgrdSQLArea, Me.lblSQL})
        Me.Name = "frmSQLAreaOLEDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "V$SQLAREA ADO.NET (OLEDB)"
        CType(Me.dgrdSQLArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
