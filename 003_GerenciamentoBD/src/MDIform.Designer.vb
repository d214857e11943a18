<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIform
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIform))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMDIForm = New System.Windows.Forms.ToolStrip()
        Me.cmdTransponders = New System.Windows.Forms.ToolStripButton()
        Me.cmdReceptores = New System.Windows.Forms.ToolStripButton()
        Me.cmdProgramas = New System.Windows.Forms.ToolStripButton()
        Me.cmdGrupos = New System.Windows.Forms.ToolStripButton()
        Me.cmdGrpRcp = New System.Windows.Forms.ToolStripButton()
        Me.cmdAutorizacoes = New System.Windows.Forms.ToolStripButton()
        Me.cmdMensagens = New System.Windows.Forms.ToolStripButton()
        Me.cmdAssinantes = New System.Windows.Forms.ToolStripButton()
        Me.cmdSair = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.BaseDeDadosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SobreOprogramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CriarUmaBaseDeDadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirBaseDeDadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PáginaInicialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMDIForm.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Location = New System.Drawing.Point(0, 424)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip.Size = New System.Drawing.Size(748, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStripMDI"
        '
        'MenuStrip
        '
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(748, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        Me.MenuStrip.Visible = False
        '
        'ToolStripMDIForm
        '
        Me.ToolStripMDIForm.AutoSize = False
        Me.ToolStripMDIForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdTransponders, Me.cmdReceptores, Me.cmdProgramas, Me.cmdGrupos, Me.cmdGrpRcp, Me.cmdAutorizacoes, Me.cmdMensagens, Me.cmdAssinantes, Me.cmdSair})
        Me.ToolStripMDIForm.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMDIForm.Name = "ToolStripMDIForm"
        Me.ToolStripMDIForm.Size = New System.Drawing.Size(748, 83)
        Me.ToolStripMDIForm.TabIndex = 0
        Me.ToolStripMDIForm.Text = "ToolStrip"
        '
        'cmdTransponders
        '
        Me.cmdTransponders.AutoSize = False
        Me.cmdTransponders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTransponders.Name = "cmdTransponders"
        Me.cmdTransponders.Size = New System.Drawing.Size(80, 70)
        Me.cmdTransponders.Text = "Transponders"
        Me.cmdTransponders.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTransponders.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.cmdTransponders.Visible = False
        '
        'cmdReceptores
        '
        Me.cmdReceptores.AutoSize = False
        Me.cmdReceptores.Image = CType(resources.GetObject("cmdReceptores.Image"), System.Drawing.Image)
        Me.cmdReceptores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdReceptores.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReceptores.Name = "cmdReceptores"
        Me.cmdReceptores.Size = New System.Drawing.Size(80, 70)
        Me.cmdReceptores.Text = "Receptores"
        Me.cmdReceptores.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdReceptores.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdProgramas
        '
        Me.cmdProgramas.AutoSize = False
        Me.cmdProgramas.Image = CType(resources.GetObject("cmdProgramas.Image"), System.Drawing.Image)
        Me.cmdProgramas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdProgramas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdProgramas.Name = "cmdProgramas"
        Me.cmdProgramas.Size = New System.Drawing.Size(80, 70)
        Me.cmdProgramas.Text = "Programas"
        Me.cmdProgramas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdProgramas.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdGrupos
        '
        Me.cmdGrupos.AutoSize = False
        Me.cmdGrupos.Image = CType(resources.GetObject("cmdGrupos.Image"), System.Drawing.Image)
        Me.cmdGrupos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdGrupos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGrupos.Name = "cmdGrupos"
        Me.cmdGrupos.Size = New System.Drawing.Size(80, 70)
        Me.cmdGrupos.Text = "Grupos"
        Me.cmdGrupos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGrupos.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdGrpRcp
        '
        Me.cmdGrpRcp.AutoSize = False
        Me.cmdGrpRcp.Image = CType(resources.GetObject("cmdGrpRcp.Image"), System.Drawing.Image)
        Me.cmdGrpRcp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdGrpRcp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGrpRcp.Name = "cmdGrpRcp"
        Me.cmdGrpRcp.Size = New System.Drawing.Size(80, 70)
        Me.cmdGrpRcp.Text = "Grp x Rcp"
        Me.cmdGrpRcp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGrpRcp.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdAutorizacoes
        '
        Me.cmdAutorizacoes.AutoSize = False
        Me.cmdAutorizacoes.Image = CType(resources.GetObject("cmdAutorizacoes.Image"), System.Drawing.Image)
        Me.cmdAutorizacoes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdAutorizacoes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAutorizacoes.Name = "cmdAutorizacoes"
        Me.cmdAutorizacoes.Size = New System.Drawing.Size(80, 70)
        Me.cmdAutorizacoes.Text = "Autorizações"
        Me.cmdAutorizacoes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAutorizacoes.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdMensagens
        '
        Me.cmdMensagens.AutoSize = False
        Me.cmdMensagens.Image = CType(resources.GetObject("cmdMensagens.Image"), System.Drawing.Image)
        Me.cmdMensagens.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdMensagens.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMensagens.Name = "cmdMensagens"
        Me.cmdMensagens.Size = New System.Drawing.Size(80, 70)
        Me.cmdMensagens.Text = "Mensagens"
        Me.cmdMensagens.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdMensagens.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdAssinantes
        '
        Me.cmdAssinantes.AutoSize = False
        Me.cmdAssinantes.Image = CType(resources.GetObject("cmdAssinantes.Image"), System.Drawing.Image)
        Me.cmdAssinantes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdAssinantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAssinantes.Name = "cmdAssinantes"
        Me.cmdAssinantes.Size = New System.Drawing.Size(80, 70)
        Me.cmdAssinantes.Text = "Assinantes"
        Me.cmdAssinantes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAssinantes.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdSair
        '
        Me.cmdSair.AutoSize = False
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSair.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(80, 70)
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSair.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PáginaInicialToolStripMenuItem, Me.BaseDeDadosToolStripMenuItem1, Me.SobreOprogramaToolStripMenuItem, Me.SobreToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(944, 24)
        Me.MenuStrip1.TabIndex = 1
        '
        'BaseDeDadosToolStripMenuItem1
        '
        Me.BaseDeDadosToolStripMenuItem1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.BaseDeDadosToolStripMenuItem1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BaseDeDadosToolStripMenuItem1.Image = CType(resources.GetObject("BaseDeDadosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BaseDeDadosToolStripMenuItem1.Name = "BaseDeDadosToolStripMenuItem1"
        Me.BaseDeDadosToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BaseDeDadosToolStripMenuItem1.Size = New System.Drawing.Size(131, 20)
        Me.BaseDeDadosToolStripMenuItem1.Text = "&Bases de Dados"
        Me.BaseDeDadosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CriarUmaBaseDeDadosToolStripMenuItem, Me.AbrirBaseDeDadosToolStripMenuItem})
        '
        'CriarUmaBaseDeDadosToolStripMenuItem
        '
        Me.CriarUmaBaseDeDadosToolStripMenuItem.Name = "CriarUmaBaseDeDadosToolStripMenuItem"
        Me.CriarUmaBaseDeDadosToolStripMenuItem.Text = "Criar uma Base de Dados"
        '
        'AbrirBaseDeDadosToolStripMenuItem
        '
        Me.AbrirBaseDeDadosToolStripMenuItem.Name = "AbrirBaseDeDadosToolStripMenuItem"
        Me.AbrirBaseDeDadosToolStripMenuItem.Text = "Abrir Base de Dados"
        '
        'PáginaInicialToolStripMenuItem
        '
        Me.PáginaInicialToolStripMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PáginaInicialToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PáginaInicialToolStripMenuItem.Name = "PáginaInicialToolStripMenuItem"
        Me.PáginaInicialToolStripMenuItem.Text = "Página &Inicial"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.SobreToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Text = "S&obre"
        '
        'SobreOprogramaToolStripMenuItem
        '
        Me.SobreOprogramaToolStripMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.SobreOprogramaToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SobreOprogramaToolStripMenuItem.Image = CType(resources.GetObject("SobreOprogramaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOprogramaToolStripMenuItem.Name = "SobreOprogramaToolStripMenuItem"
        Me.SobreOprogramaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.SobreOprogramaToolStripMenuItem.Size = New System.Drawing.Size(160, 20)
        Me.SobreOprogramaToolStripMenuItem.Text = "Sobre o &Programa"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.SairToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SairToolStripMenuItem.Image = CType(resources.GetObject("SairToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.SairToolStripMenuItem.Text = "&Sair"
        '
        'MDIform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(748, 446)
        Me.Controls.Add(Me.ToolStripMDIForm)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "MDIform"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador do Banco de Dados T-Crypt"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStripMDIForm.ResumeLayout(False)
        Me.ToolStripMDIForm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMDIForm As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdTransponders As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdProgramas As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGrupos As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdReceptores As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGrpRcp As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAssinantes As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAutorizacoes As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdMensagens As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSair As System.Windows.Forms.ToolStripButton

    Private WithEvents BaseDeDadosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents SobreOprogramaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CriarUmaBaseDeDadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbrirBaseDeDadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PáginaInicialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
