<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransponders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransponders))
        Me.StatusBarTransponders = New System.Windows.Forms.StatusStrip
        Me.ToolStripMensagem = New System.Windows.Forms.ToolStrip
        Me.cmdInicio = New System.Windows.Forms.ToolStripButton
        Me.cmdAnterior = New System.Windows.Forms.ToolStripButton
        Me.cmdProximo = New System.Windows.Forms.ToolStripButton
        Me.cmdFim = New System.Windows.Forms.ToolStripButton
        Me.cmdEditar = New System.Windows.Forms.ToolStripButton
        Me.cmdAdicionar = New System.Windows.Forms.ToolStripButton
        Me.cmdRemover = New System.Windows.Forms.ToolStripButton
        Me.cmdSalvar = New System.Windows.Forms.ToolStripButton
        Me.cmdCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripMensagem.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBarTransponders
        '
        Me.StatusBarTransponders.Location = New System.Drawing.Point(0, 494)
        Me.StatusBarTransponders.Name = "StatusBarTransponders"
        Me.StatusBarTransponders.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBarTransponders.Size = New System.Drawing.Size(667, 22)
        Me.StatusBarTransponders.TabIndex = 2
        Me.StatusBarTransponders.Text = "StatusStrip1"
        '
        'ToolStripMensagem
        '
        Me.ToolStripMensagem.AutoSize = False
        Me.ToolStripMensagem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdInicio, Me.cmdAnterior, Me.cmdProximo, Me.cmdFim, Me.cmdEditar, Me.cmdAdicionar, Me.cmdRemover, Me.cmdSalvar, Me.cmdCancelar})
        Me.ToolStripMensagem.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMensagem.Name = "ToolStripMensagem"
        Me.ToolStripMensagem.Size = New System.Drawing.Size(667, 50)
        Me.ToolStripMensagem.TabIndex = 5
        Me.ToolStripMensagem.Text = "ToolStripMensagem"
        '
        'cmdInicio
        '
        Me.cmdInicio.AutoSize = False
        Me.cmdInicio.Image = CType(resources.GetObject("cmdInicio.Image"), System.Drawing.Image)
        Me.cmdInicio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInicio.Margin = New System.Windows.Forms.Padding(105, 1, 0, 2)
        Me.cmdInicio.Name = "cmdInicio"
        Me.cmdInicio.Size = New System.Drawing.Size(50, 45)
        Me.cmdInicio.Text = "Início"
        Me.cmdInicio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdInicio.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdAnterior
        '
        Me.cmdAnterior.AutoSize = False
        Me.cmdAnterior.Image = CType(resources.GetObject("cmdAnterior.Image"), System.Drawing.Image)
        Me.cmdAnterior.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAnterior.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(50, 45)
        Me.cmdAnterior.Text = "Anterior"
        Me.cmdAnterior.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAnterior.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdProximo
        '
        Me.cmdProximo.AutoSize = False
        Me.cmdProximo.Image = CType(resources.GetObject("cmdProximo.Image"), System.Drawing.Image)
        Me.cmdProximo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdProximo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdProximo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(50, 45)
        Me.cmdProximo.Text = "Próximo"
        Me.cmdProximo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdProximo.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdFim
        '
        Me.cmdFim.AutoSize = False
        Me.cmdFim.Image = CType(resources.GetObject("cmdFim.Image"), System.Drawing.Image)
        Me.cmdFim.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFim.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdFim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFim.Name = "cmdFim"
        Me.cmdFim.Size = New System.Drawing.Size(50, 45)
        Me.cmdFim.Text = "Fim"
        Me.cmdFim.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFim.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdEditar
        '
        Me.cmdEditar.AutoSize = False
        Me.cmdEditar.Image = CType(resources.GetObject("cmdEditar.Image"), System.Drawing.Image)
        Me.cmdEditar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEditar.Name = "cmdEditar"
        Me.cmdEditar.Size = New System.Drawing.Size(50, 45)
        Me.cmdEditar.Text = "Editar"
        Me.cmdEditar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdAdicionar
        '
        Me.cmdAdicionar.AutoSize = False
        Me.cmdAdicionar.Image = CType(resources.GetObject("cmdAdicionar.Image"), System.Drawing.Image)
        Me.cmdAdicionar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAdicionar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdAdicionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAdicionar.Name = "cmdAdicionar"
        Me.cmdAdicionar.Size = New System.Drawing.Size(50, 45)
        Me.cmdAdicionar.Text = "Adicionar"
        Me.cmdAdicionar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdRemover
        '
        Me.cmdRemover.AutoSize = False
        Me.cmdRemover.Image = CType(resources.GetObject("cmdRemover.Image"), System.Drawing.Image)
        Me.cmdRemover.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRemover.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdRemover.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRemover.Name = "cmdRemover"
        Me.cmdRemover.Size = New System.Drawing.Size(50, 45)
        Me.cmdRemover.Text = "Remover"
        Me.cmdRemover.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRemover.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdSalvar
        '
        Me.cmdSalvar.AutoSize = False
        Me.cmdSalvar.Enabled = False
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(50, 45)
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'cmdCancelar
        '
        Me.cmdCancelar.AutoSize = False
        Me.cmdCancelar.Enabled = False
        Me.cmdCancelar.Image = CType(resources.GetObject("cmdCancelar.Image"), System.Drawing.Image)
        Me.cmdCancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(50, 45)
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'frmTransponders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 516)
        Me.Controls.Add(Me.ToolStripMensagem)
        Me.Controls.Add(Me.StatusBarTransponders)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTransponders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTransponders"
        Me.ToolStripMensagem.ResumeLayout(False)
        Me.ToolStripMensagem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBarTransponders As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripMensagem As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdProximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdFim As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAdicionar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRemover As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancelar As System.Windows.Forms.ToolStripButton
End Class
