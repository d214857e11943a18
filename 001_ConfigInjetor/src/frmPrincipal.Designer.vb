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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optLeste = New System.Windows.Forms.RadioButton()
        Me.optOeste = New System.Windows.Forms.RadioButton()
        Me.txtPosiOrbital = New System.Windows.Forms.TextBox()
        Me.lblPosiOrbital = New System.Windows.Forms.Label()
        Me.txtNetworkId = New System.Windows.Forms.TextBox()
        Me.lblNetworkId = New System.Windows.Forms.Label()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbPortaCom = New System.Windows.Forms.ComboBox()
        Me.lblPortaCom = New System.Windows.Forms.Label()
        Me.txtPidAnalise = New System.Windows.Forms.TextBox()
        Me.lblPidAnalise = New System.Windows.Forms.Label()
        Me.txtPidEcm = New System.Windows.Forms.TextBox()
        Me.lblPidEcm = New System.Windows.Forms.Label()
        Me.txtNumMsgRajada = New System.Windows.Forms.TextBox()
        Me.lblNumMsgRajada = New System.Windows.Forms.Label()
        Me.txtNumRecepRajada = New System.Windows.Forms.TextBox()
        Me.lblNumRecepRajada = New System.Windows.Forms.Label()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnLimpar = New System.Windows.Forms.Button()
        Me.TimerRelogio = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optDesabilitado = New System.Windows.Forms.RadioButton()
        Me.optHabilitado = New System.Windows.Forms.RadioButton()
        Me.txtTempo = New System.Windows.Forms.TextBox()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.txtPosiOrbital)
        Me.GroupBox1.Controls.Add(Me.lblPosiOrbital)
        Me.GroupBox1.Controls.Add(Me.txtNetworkId)
        Me.GroupBox1.Controls.Add(Me.lblNetworkId)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(467, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sistema"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optLeste)
        Me.GroupBox3.Controls.Add(Me.optOeste)
        Me.GroupBox3.Location = New System.Drawing.Point(236, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 59)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Flag - Leste Oeste"
        '
        'optLeste
        '
        Me.optLeste.AutoSize = True
        Me.optLeste.Location = New System.Drawing.Point(122, 27)
        Me.optLeste.Name = "optLeste"
        Me.optLeste.Size = New System.Drawing.Size(87, 17)
        Me.optLeste.TabIndex = 3
        Me.optLeste.Text = "POS_LESTE"
        Me.optLeste.UseVisualStyleBackColor = True
        '
        'optOeste
        '
        Me.optOeste.AutoSize = True
        Me.optOeste.Checked = True
        Me.optOeste.Location = New System.Drawing.Point(6, 27)
        Me.optOeste.Name = "optOeste"
        Me.optOeste.Size = New System.Drawing.Size(89, 17)
        Me.optOeste.TabIndex = 2
        Me.optOeste.TabStop = True
        Me.optOeste.Text = "POS_OESTE"
        Me.optOeste.UseVisualStyleBackColor = True
        '
        'txtPosiOrbital
        '
        Me.txtPosiOrbital.Location = New System.Drawing.Point(93, 57)
        Me.txtPosiOrbital.MaxLength = 5
        Me.txtPosiOrbital.Name = "txtPosiOrbital"
        Me.txtPosiOrbital.Size = New System.Drawing.Size(63, 20)
        Me.txtPosiOrbital.TabIndex = 1
        Me.txtPosiOrbital.Text = "435"
        Me.txtPosiOrbital.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPosiOrbital
        '
        Me.lblPosiOrbital.AutoSize = True
        Me.lblPosiOrbital.Location = New System.Drawing.Point(6, 60)
        Me.lblPosiOrbital.Name = "lblPosiOrbital"
        Me.lblPosiOrbital.Size = New System.Drawing.Size(81, 13)
        Me.lblPosiOrbital.TabIndex = 2
        Me.lblPosiOrbital.Text = "Posição Orbital:"
        '
        'txtNetworkId
        '
        Me.txtNetworkId.Location = New System.Drawing.Point(93, 31)
        Me.txtNetworkId.MaxLength = 5
        Me.txtNetworkId.Name = "txtNetworkId"
        Me.txtNetworkId.Size = New System.Drawing.Size(63, 20)
        Me.txtNetworkId.TabIndex = 0
        Me.txtNetworkId.Text = "0"
        Me.txtNetworkId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNetworkId
        '
        Me.lblNetworkId.AutoSize = True
        Me.lblNetworkId.Location = New System.Drawing.Point(6, 34)
        Me.lblNetworkId.Name = "lblNetworkId"
        Me.lblNetworkId.Size = New System.Drawing.Size(64, 13)
        Me.lblNetworkId.TabIndex = 0
        Me.lblNetworkId.Text = "Network ID:"
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.StatusLabel2, Me.StatusLabel3, Me.StatusLabel4})
        Me.Status.Location = New System.Drawing.Point(0, 367)
        Me.Status.Name = "Status"
        Me.Status.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Status.Size = New System.Drawing.Size(491, 22)
        Me.Status.TabIndex = 2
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbPortaCom)
        Me.GroupBox2.Controls.Add(Me.lblPortaCom)
        Me.GroupBox2.Controls.Add(Me.txtPidAnalise)
        Me.GroupBox2.Controls.Add(Me.lblPidAnalise)
        Me.GroupBox2.Controls.Add(Me.txtPidEcm)
        Me.GroupBox2.Controls.Add(Me.lblPidEcm)
        Me.GroupBox2.Controls.Add(Me.txtNumMsgRajada)
        Me.GroupBox2.Controls.Add(Me.lblNumMsgRajada)
        Me.GroupBox2.Controls.Add(Me.txtNumRecepRajada)
        Me.GroupBox2.Controls.Add(Me.lblNumRecepRajada)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(467, 102)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parâmetros"
        '
        'cmbPortaCom
        '
        Me.cmbPortaCom.FormattingEnabled = True
        Me.cmbPortaCom.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbPortaCom.Location = New System.Drawing.Point(382, 45)
        Me.cmbPortaCom.MaxDropDownItems = 7
        Me.cmbPortaCom.Name = "cmbPortaCom"
        Me.cmbPortaCom.Size = New System.Drawing.Size(63, 21)
        Me.cmbPortaCom.TabIndex = 8
        Me.cmbPortaCom.Text = "1"
        '
        'lblPortaCom
        '
        Me.lblPortaCom.AutoSize = True
        Me.lblPortaCom.Location = New System.Drawing.Point(262, 48)
        Me.lblPortaCom.Name = "lblPortaCom"
        Me.lblPortaCom.Size = New System.Drawing.Size(117, 13)
        Me.lblPortaCom.TabIndex = 10
        Me.lblPortaCom.Text = "Porta de comunicação:"
        '
        'txtPidAnalise
        '
        Me.txtPidAnalise.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPidAnalise.Location = New System.Drawing.Point(382, 19)
        Me.txtPidAnalise.MaxLength = 5
        Me.txtPidAnalise.Name = "txtPidAnalise"
        Me.txtPidAnalise.Size = New System.Drawing.Size(63, 20)
        Me.txtPidAnalise.TabIndex = 7
        Me.txtPidAnalise.Text = "0"
        Me.txtPidAnalise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPidAnalise
        '
        Me.lblPidAnalise.AutoSize = True
        Me.lblPidAnalise.Location = New System.Drawing.Point(262, 22)
        Me.lblPidAnalise.Name = "lblPidAnalise"
        Me.lblPidAnalise.Size = New System.Drawing.Size(105, 13)
        Me.lblPidAnalise.TabIndex = 8
        Me.lblPidAnalise.Text = "PID de análise (hex):"
        '
        'txtPidEcm
        '
        Me.txtPidEcm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPidEcm.Location = New System.Drawing.Point(174, 71)
        Me.txtPidEcm.MaxLength = 5
        Me.txtPidEcm.Name = "txtPidEcm"
        Me.txtPidEcm.Size = New System.Drawing.Size(63, 20)
        Me.txtPidEcm.TabIndex = 6
        Me.txtPidEcm.Text = "1F0D"
        Me.txtPidEcm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPidEcm
        '
        Me.lblPidEcm.AutoSize = True
        Me.lblPidEcm.Location = New System.Drawing.Point(6, 74)
        Me.lblPidEcm.Name = "lblPidEcm"
        Me.lblPidEcm.Size = New System.Drawing.Size(95, 13)
        Me.lblPidEcm.TabIndex = 6
        Me.lblPidEcm.Text = "PID da ECM (hex):"
        '
        'txtNumMsgRajada
        '
        Me.txtNumMsgRajada.Location = New System.Drawing.Point(174, 19)
        Me.txtNumMsgRajada.MaxLength = 5
        Me.txtNumMsgRajada.Name = "txtNumMsgRajada"
        Me.txtNumMsgRajada.Size = New System.Drawing.Size(63, 20)
        Me.txtNumMsgRajada.TabIndex = 4
        Me.txtNumMsgRajada.Text = "1"
        Me.txtNumMsgRajada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNumMsgRajada
        '
        Me.lblNumMsgRajada.AutoSize = True
        Me.lblNumMsgRajada.Location = New System.Drawing.Point(6, 22)
        Me.lblNumMsgRajada.Name = "lblNumMsgRajada"
        Me.lblNumMsgRajada.Size = New System.Drawing.Size(166, 13)
        Me.lblNumMsgRajada.TabIndex = 4
        Me.lblNumMsgRajada.Text = "Número de mensagens na rajada:"
        '
        'txtNumRecepRajada
        '
        Me.txtNumRecepRajada.Location = New System.Drawing.Point(174, 45)
        Me.txtNumRecepRajada.MaxLength = 5
        Me.txtNumRecepRajada.Name = "txtNumRecepRajada"
        Me.txtNumRecepRajada.Size = New System.Drawing.Size(63, 20)
        Me.txtNumRecepRajada.TabIndex = 5
        Me.txtNumRecepRajada.Text = "16"
        Me.txtNumRecepRajada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNumRecepRajada
        '
        Me.lblNumRecepRajada.AutoSize = True
        Me.lblNumRecepRajada.Location = New System.Drawing.Point(6, 48)
        Me.lblNumRecepRajada.Name = "lblNumRecepRajada"
        Me.lblNumRecepRajada.Size = New System.Drawing.Size(162, 13)
        Me.lblNumRecepRajada.TabIndex = 2
        Me.lblNumRecepRajada.Text = "Número de receptores na rajada:"
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvar.Location = New System.Drawing.Point(232, 310)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(78, 54)
        Me.btnSalvar.TabIndex = 12
        Me.btnSalvar.Text = "&Salvar"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSair.Location = New System.Drawing.Point(400, 310)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(79, 54)
        Me.btnSair.TabIndex = 14
        Me.btnSair.Text = "Sai&r"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLimpar.Location = New System.Drawing.Point(316, 310)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(78, 54)
        Me.btnLimpar.TabIndex = 13
        Me.btnLimpar.Text = "&Limpar"
        Me.btnLimpar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'TimerRelogio
        '
        Me.TimerRelogio.Enabled = True
        Me.TimerRelogio.Interval = 1000
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.txtTempo)
        Me.GroupBox4.Controls.Add(Me.lblTempo)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 216)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(467, 88)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "WatchDog"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optDesabilitado)
        Me.GroupBox5.Controls.Add(Me.optHabilitado)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 59)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Estado"
        '
        'optDesabilitado
        '
        Me.optDesabilitado.AutoSize = True
        Me.optDesabilitado.Location = New System.Drawing.Point(116, 27)
        Me.optDesabilitado.Name = "optDesabilitado"
        Me.optDesabilitado.Size = New System.Drawing.Size(103, 17)
        Me.optDesabilitado.TabIndex = 10
        Me.optDesabilitado.Text = "DESABILITADO"
        Me.optDesabilitado.UseVisualStyleBackColor = True
        '
        'optHabilitado
        '
        Me.optHabilitado.AutoSize = True
        Me.optHabilitado.Checked = True
        Me.optHabilitado.Location = New System.Drawing.Point(6, 27)
        Me.optHabilitado.Name = "optHabilitado"
        Me.optHabilitado.Size = New System.Drawing.Size(89, 17)
        Me.optHabilitado.TabIndex = 9
        Me.optHabilitado.TabStop = True
        Me.optHabilitado.Text = "HABILITADO"
        Me.optHabilitado.UseVisualStyleBackColor = True
        '
        'txtTempo
        '
        Me.txtTempo.Location = New System.Drawing.Point(382, 43)
        Me.txtTempo.MaxLength = 5
        Me.txtTempo.Name = "txtTempo"
        Me.txtTempo.Size = New System.Drawing.Size(63, 20)
        Me.txtTempo.TabIndex = 11
        Me.txtTempo.Text = "10"
        Me.txtTempo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTempo
        '
        Me.lblTempo.AutoSize = True
        Me.lblTempo.Location = New System.Drawing.Point(251, 46)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(125, 13)
        Me.lblTempo.TabIndex = 0
        Me.lblTempo.Text = "Tempo entre analises (s):"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 389)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnLimpar)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPrincipal"
        Me.Opacity = 0
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config Injetor - V 2.0.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNetworkId As System.Windows.Forms.TextBox
    Friend WithEvents lblNetworkId As System.Windows.Forms.Label
    Friend WithEvents txtPosiOrbital As System.Windows.Forms.TextBox
    Friend WithEvents lblPosiOrbital As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optLeste As System.Windows.Forms.RadioButton
    Friend WithEvents optOeste As System.Windows.Forms.RadioButton
    Friend WithEvents txtNumRecepRajada As System.Windows.Forms.TextBox
    Friend WithEvents lblNumRecepRajada As System.Windows.Forms.Label
    Friend WithEvents txtNumMsgRajada As System.Windows.Forms.TextBox
    Friend WithEvents lblNumMsgRajada As System.Windows.Forms.Label
    Friend WithEvents txtPidEcm As System.Windows.Forms.TextBox
    Friend WithEvents lblPidEcm As System.Windows.Forms.Label
    Friend WithEvents txtPidAnalise As System.Windows.Forms.TextBox
    Friend WithEvents lblPidAnalise As System.Windows.Forms.Label
    Friend WithEvents lblPortaCom As System.Windows.Forms.Label
    Friend WithEvents cmbPortaCom As System.Windows.Forms.ComboBox
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerRelogio As System.Windows.Forms.Timer
    Friend WithEvents StatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents optDesabilitado As System.Windows.Forms.RadioButton
    Friend WithEvents optHabilitado As System.Windows.Forms.RadioButton
    Friend WithEvents txtTempo As System.Windows.Forms.TextBox
    Friend WithEvents lblTempo As System.Windows.Forms.Label

End Class
