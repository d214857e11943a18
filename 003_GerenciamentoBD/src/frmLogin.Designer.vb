<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.StatusBarLogin = New System.Windows.Forms.StatusStrip()
        Me.Status1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Status2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Status3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerRelogio = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdCancelarLogin = New System.Windows.Forms.Button()
        Me.btnOkLogin = New System.Windows.Forms.Button()
        Me.txtSenhaLogin = New System.Windows.Forms.TextBox()
        Me.txtUserLogin = New System.Windows.Forms.TextBox()
        Me.lblSenhaLogin = New System.Windows.Forms.Label()
        Me.lblUserLogin = New System.Windows.Forms.Label()
        Me.tmrFlagLogin = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBarLogin.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBarLogin
        '
        Me.StatusBarLogin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status1, Me.Status2, Me.Status3})
        Me.StatusBarLogin.Location = New System.Drawing.Point(0, 201)
        Me.StatusBarLogin.Name = "StatusBarLogin"
        Me.StatusBarLogin.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusBarLogin.Size = New System.Drawing.Size(390, 22)
        Me.StatusBarLogin.TabIndex = 0
        '
        'Status1
        '
        Me.Status1.AutoSize = False
        Me.Status1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(100, 17)
        Me.Status1.Text = "Login"
        '
        'Status2
        '
        Me.Status2.AutoSize = False
        Me.Status2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Status2.Name = "Status2"
        Me.Status2.Size = New System.Drawing.Size(140, 17)
        Me.Status2.Text = "Empresa Exemplo"
        '
        'Status3
        '
        Me.Status3.AutoSize = False
        Me.Status3.Name = "Status3"
        Me.Status3.Size = New System.Drawing.Size(130, 17)
        '
        'TimerRelogio
        '
        Me.TimerRelogio.Enabled = True
        Me.TimerRelogio.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmdCancelarLogin)
        Me.Panel1.Controls.Add(Me.btnOkLogin)
        Me.Panel1.Controls.Add(Me.txtSenhaLogin)
        Me.Panel1.Controls.Add(Me.txtUserLogin)
        Me.Panel1.Controls.Add(Me.lblSenhaLogin)
        Me.Panel1.Controls.Add(Me.lblUserLogin)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(366, 176)
        Me.Panel1.TabIndex = 1
        '
        'cmdCancelarLogin
        '
        Me.cmdCancelarLogin.Image = CType(resources.GetObject("cmdCancelarLogin.Image"), System.Drawing.Image)
        Me.cmdCancelarLogin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancelarLogin.Location = New System.Drawing.Point(188, 107)
        Me.cmdCancelarLogin.Name = "cmdCancelarLogin"
        Me.cmdCancelarLogin.Size = New System.Drawing.Size(78, 55)
        Me.cmdCancelarLogin.TabIndex = 3
        Me.cmdCancelarLogin.Text = "&Cancelar"
        Me.cmdCancelarLogin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancelarLogin.UseVisualStyleBackColor = True
        '
        'btnOkLogin
        '
        Me.btnOkLogin.Image = CType(resources.GetObject("btnOkLogin.Image"), System.Drawing.Image)
        Me.btnOkLogin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOkLogin.Location = New System.Drawing.Point(104, 107)
        Me.btnOkLogin.Name = "btnOkLogin"
        Me.btnOkLogin.Size = New System.Drawing.Size(78, 55)
        Me.btnOkLogin.TabIndex = 2
        Me.btnOkLogin.Text = "&Ok"
        Me.btnOkLogin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOkLogin.UseVisualStyleBackColor = True
        '
        'txtSenhaLogin
        '
        Me.txtSenhaLogin.AcceptsTab = True
        Me.txtSenhaLogin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSenhaLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaLogin.HideSelection = False
        Me.txtSenhaLogin.Location = New System.Drawing.Point(133, 53)
        Me.txtSenhaLogin.MaxLength = 10
        Me.txtSenhaLogin.Name = "txtSenhaLogin"
        Me.txtSenhaLogin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaLogin.Size = New System.Drawing.Size(205, 29)
        Me.txtSenhaLogin.TabIndex = 1
        Me.txtSenhaLogin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUserLogin
        '
        Me.txtUserLogin.AcceptsTab = True
        Me.txtUserLogin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUserLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserLogin.HideSelection = False
        Me.txtUserLogin.Location = New System.Drawing.Point(132, 9)
        Me.txtUserLogin.MaxLength = 10
        Me.txtUserLogin.Name = "txtUserLogin"
        Me.txtUserLogin.Size = New System.Drawing.Size(205, 29)
        Me.txtUserLogin.TabIndex = 0
        Me.txtUserLogin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSenhaLogin
        '
        Me.lblSenhaLogin.AutoSize = True
        Me.lblSenhaLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSenhaLogin.Location = New System.Drawing.Point(46, 56)
        Me.lblSenhaLogin.Name = "lblSenhaLogin"
        Me.lblSenhaLogin.Size = New System.Drawing.Size(81, 24)
        Me.lblSenhaLogin.TabIndex = 16
        Me.lblSenhaLogin.Text = "SENHA:"
        '
        'lblUserLogin
        '
        Me.lblUserLogin.AutoSize = True
        Me.lblUserLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserLogin.Location = New System.Drawing.Point(29, 12)
        Me.lblUserLogin.Name = "lblUserLogin"
        Me.lblUserLogin.Size = New System.Drawing.Size(98, 24)
        Me.lblUserLogin.TabIndex = 15
        Me.lblUserLogin.Text = "USUÁRIO:"
        '
        'tmrFlagLogin
        '
        Me.tmrFlagLogin.Enabled = True
        Me.tmrFlagLogin.Interval = 1000
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 223)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusBarLogin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.StatusBarLogin.ResumeLayout(False)
        Me.StatusBarLogin.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBarLogin As System.Windows.Forms.StatusStrip
    Friend WithEvents Status1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Status2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Status3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerRelogio As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelarLogin As System.Windows.Forms.Button
    Friend WithEvents btnOkLogin As System.Windows.Forms.Button
    Friend WithEvents txtSenhaLogin As System.Windows.Forms.TextBox
    Friend WithEvents txtUserLogin As System.Windows.Forms.TextBox
    Friend WithEvents lblSenhaLogin As System.Windows.Forms.Label
    Friend WithEvents lblUserLogin As System.Windows.Forms.Label
    Friend WithEvents tmrFlagLogin As System.Windows.Forms.Timer
End Class
