<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerRelogio = New System.Windows.Forms.Timer(Me.components)
        Me.btnLimpar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCaminhoBD = New System.Windows.Forms.TextBox()
        Me.lblCaminhoBD = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblTlmkt = New System.Windows.Forms.Label()
        Me.lblTec = New System.Windows.Forms.Label()
        Me.lblFull = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeTlmkt = New System.Windows.Forms.TextBox()
        Me.txtSenhaTlmkt = New System.Windows.Forms.TextBox()
        Me.txtNomeTec = New System.Windows.Forms.TextBox()
        Me.txtSenhaTec = New System.Windows.Forms.TextBox()
        Me.txtNomeFull = New System.Windows.Forms.TextBox()
        Me.txtSenhaFull = New System.Windows.Forms.TextBox()
        Me.Status.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Enabled = True
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.StatusLabel2, Me.StatusLabel3, Me.StatusLabel4})
        Me.Status.Location = New System.Drawing.Point(0, 297)
        Me.Status.Name = "Status"
        Me.Status.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Status.Size = New System.Drawing.Size(497, 22)
        Me.Status.TabIndex = 3
        Me.Status.Text = "Status"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(87, 17)
        Me.StatusLabel1.Text = "Drarelio do Brasil"
        '
        'StatusLabel2
        '
        Me.StatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(157, 17)
        Me.StatusLabel2.Text = "Sistema de Acesso Condicional"
        '
        'StatusLabel3
        '
        Me.StatusLabel3.AutoSize = False
        Me.StatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.StatusLabel3.Size = New System.Drawing.Size(110, 17)
        Me.StatusLabel3.Text = "T-Crypt"
        '
        'StatusLabel4
        '
        Me.StatusLabel4.AutoSize = False
        Me.StatusLabel4.Name = "StatusLabel4"
        Me.StatusLabel4.Size = New System.Drawing.Size(120, 17)
        '
        'TimerRelogio
        '
        Me.TimerRelogio.Enabled = True
        Me.TimerRelogio.Interval = 1000
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLimpar.Location = New System.Drawing.Point(322, 240)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(78, 54)
        Me.btnLimpar.TabIndex = 8
        Me.btnLimpar.Text = "&Limpar"
        Me.btnLimpar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSair.Location = New System.Drawing.Point(406, 240)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(79, 54)
        Me.btnSair.TabIndex = 9
        Me.btnSair.Text = "Sai&r"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvar.Location = New System.Drawing.Point(238, 240)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(78, 54)
        Me.btnSalvar.TabIndex = 7
        Me.btnSalvar.Text = "&Salvar"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.txtCaminhoBD)
        Me.GroupBox2.Controls.Add(Me.lblCaminhoBD)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(473, 222)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parâmetros"
        '
        'txtCaminhoBD
        '
        Me.txtCaminhoBD.Location = New System.Drawing.Point(174, 19)
        Me.txtCaminhoBD.MaxLength = 100
        Me.txtCaminhoBD.Name = "txtCaminhoBD"
        Me.txtCaminhoBD.Size = New System.Drawing.Size(287, 20)
        Me.txtCaminhoBD.TabIndex = 0
        Me.txtCaminhoBD.Text = "C:\NetProg\Netprog.FDB"
        Me.txtCaminhoBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCaminhoBD
        '
        Me.lblCaminhoBD.AutoSize = True
        Me.lblCaminhoBD.Location = New System.Drawing.Point(6, 22)
        Me.lblCaminhoBD.Name = "lblCaminhoBD"
        Me.lblCaminhoBD.Size = New System.Drawing.Size(149, 13)
        Me.lblCaminhoBD.TabIndex = 4
        Me.lblCaminhoBD.Text = "Caminho do Banco de Dados:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSenhaFull)
        Me.GroupBox3.Controls.Add(Me.txtNomeFull)
        Me.GroupBox3.Controls.Add(Me.txtSenhaTec)
        Me.GroupBox3.Controls.Add(Me.txtNomeTec)
        Me.GroupBox3.Controls.Add(Me.txtSenhaTlmkt)
        Me.GroupBox3.Controls.Add(Me.txtNomeTlmkt)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblFull)
        Me.GroupBox3.Controls.Add(Me.lblTec)
        Me.GroupBox3.Controls.Add(Me.lblTlmkt)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 45)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(293, 171)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Senhas de Acesso"
        '
        'lblTlmkt
        '
        Me.lblTlmkt.AutoSize = True
        Me.lblTlmkt.Location = New System.Drawing.Point(6, 55)
        Me.lblTlmkt.Name = "lblTlmkt"
        Me.lblTlmkt.Size = New System.Drawing.Size(77, 13)
        Me.lblTlmkt.TabIndex = 5
        Me.lblTlmkt.Text = "Telemarketing:"
        '
        'lblTec
        '
        Me.lblTec.AutoSize = True
        Me.lblTec.Location = New System.Drawing.Point(6, 101)
        Me.lblTec.Name = "lblTec"
        Me.lblTec.Size = New System.Drawing.Size(49, 13)
        Me.lblTec.TabIndex = 6
        Me.lblTec.Text = "Técnico:"
        '
        'lblFull
        '
        Me.lblFull.AutoSize = True
        Me.lblFull.Location = New System.Drawing.Point(6, 145)
        Me.lblFull.Name = "lblFull"
        Me.lblFull.Size = New System.Drawing.Size(26, 13)
        Me.lblFull.TabIndex = 7
        Me.lblFull.Text = "Full:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(121, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Nome:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(220, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Senha:"
        '
        'txtNomeTlmkt
        '
        Me.txtNomeTlmkt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeTlmkt.Location = New System.Drawing.Point(104, 52)
        Me.txtNomeTlmkt.MaxLength = 10
        Me.txtNomeTlmkt.Name = "txtNomeTlmkt"
        Me.txtNomeTlmkt.Size = New System.Drawing.Size(75, 20)
        Me.txtNomeTlmkt.TabIndex = 1
        Me.txtNomeTlmkt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSenhaTlmkt
        '
        Me.txtSenhaTlmkt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSenhaTlmkt.Location = New System.Drawing.Point(206, 52)
        Me.txtSenhaTlmkt.MaxLength = 10
        Me.txtSenhaTlmkt.Name = "txtSenhaTlmkt"
        Me.txtSenhaTlmkt.Size = New System.Drawing.Size(75, 20)
        Me.txtSenhaTlmkt.TabIndex = 2
        Me.txtSenhaTlmkt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNomeTec
        '
        Me.txtNomeTec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeTec.Location = New System.Drawing.Point(104, 98)
        Me.txtNomeTec.MaxLength = 10
        Me.txtNomeTec.Name = "txtNomeTec"
        Me.txtNomeTec.Size = New System.Drawing.Size(75, 20)
        Me.txtNomeTec.TabIndex = 3
        Me.txtNomeTec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSenhaTec
        '
        Me.txtSenhaTec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSenhaTec.Location = New System.Drawing.Point(206, 98)
        Me.txtSenhaTec.MaxLength = 10
        Me.txtSenhaTec.Name = "txtSenhaTec"
        Me.txtSenhaTec.Size = New System.Drawing.Size(75, 20)
        Me.txtSenhaTec.TabIndex = 4
        Me.txtSenhaTec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNomeFull
        '
        Me.txtNomeFull.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeFull.Location = New System.Drawing.Point(104, 142)
        Me.txtNomeFull.MaxLength = 10
        Me.txtNomeFull.Name = "txtNomeFull"
        Me.txtNomeFull.Size = New System.Drawing.Size(75, 20)
        Me.txtNomeFull.TabIndex = 5
        Me.txtNomeFull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSenhaFull
        '
        Me.txtSenhaFull.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSenhaFull.Location = New System.Drawing.Point(206, 142)
        Me.txtSenhaFull.MaxLength = 10
        Me.txtSenhaFull.Name = "txtSenhaFull"
        Me.txtSenhaFull.Size = New System.Drawing.Size(75, 20)
        Me.txtSenhaFull.TabIndex = 6
        Me.txtSenhaFull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 319)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnLimpar)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPrincipal"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config BD - V 2.0.0"
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerRelogio As System.Windows.Forms.Timer
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCaminhoBD As System.Windows.Forms.TextBox
    Friend WithEvents lblCaminhoBD As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblFull As System.Windows.Forms.Label
    Friend WithEvents lblTec As System.Windows.Forms.Label
    Friend WithEvents lblTlmkt As System.Windows.Forms.Label
    Friend WithEvents txtSenhaTec As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeTec As System.Windows.Forms.TextBox
    Friend WithEvents txtSenhaTlmkt As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeTlmkt As System.Windows.Forms.TextBox
    Friend WithEvents txtSenhaFull As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeFull As System.Windows.Forms.TextBox

End Class
