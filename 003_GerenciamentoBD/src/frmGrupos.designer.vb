<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrupos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrupos))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripProgramas = New System.Windows.Forms.ToolStrip()
        Me.cmdInicio = New System.Windows.Forms.ToolStripButton()
        Me.cmdAnterior = New System.Windows.Forms.ToolStripButton()
        Me.cmdProximo = New System.Windows.Forms.ToolStripButton()
        Me.cmdFim = New System.Windows.Forms.ToolStripButton()
        Me.cmdEditar = New System.Windows.Forms.ToolStripButton()
        Me.cmdAdicionar = New System.Windows.Forms.ToolStripButton()
        Me.cmdRemover = New System.Windows.Forms.ToolStripButton()
        Me.cmdSalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdCancelar = New System.Windows.Forms.ToolStripButton()
        Me.StatusBarProgramas = New System.Windows.Forms.StatusStrip()
        Me.cmdFechar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.Numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripProgramas.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripProgramas
        '
        Me.ToolStripProgramas.AutoSize = False
        Me.ToolStripProgramas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdInicio, Me.cmdAnterior, Me.cmdProximo, Me.cmdFim, Me.cmdEditar, Me.cmdAdicionar, Me.cmdRemover, Me.cmdSalvar, Me.cmdCancelar})
        Me.ToolStripProgramas.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripProgramas.Name = "ToolStripProgramas"
        Me.ToolStripProgramas.Size = New System.Drawing.Size(577, 50)
        Me.ToolStripProgramas.TabIndex = 11
        Me.ToolStripProgramas.Text = "ToolStripProgramas"
        '
        'cmdInicio
        '
        Me.cmdInicio.AutoSize = False
        Me.cmdInicio.Image = CType(resources.GetObject("cmdInicio.Image"), System.Drawing.Image)
        Me.cmdInicio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInicio.Margin = New System.Windows.Forms.Padding(50, 1, 0, 2)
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
        'StatusBarProgramas
        '
        Me.StatusBarProgramas.Location = New System.Drawing.Point(0, 323)
        Me.StatusBarProgramas.Name = "StatusBarProgramas"
        Me.StatusBarProgramas.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBarProgramas.Size = New System.Drawing.Size(577, 22)
        Me.StatusBarProgramas.TabIndex = 12
        Me.StatusBarProgramas.Text = "StatusStripProgramas"
        '
        'cmdFechar
        '
        Me.cmdFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdFechar.Image = CType(resources.GetObject("cmdFechar.Image"), System.Drawing.Image)
        Me.cmdFechar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFechar.Location = New System.Drawing.Point(513, 271)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(52, 45)
        Me.cmdFechar.TabIndex = 13
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.lblNome)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(553, 202)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grupos"
        '
        'txtNome
        '
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.Enabled = False
        Me.txtNome.Location = New System.Drawing.Point(9, 122)
        Me.txtNome.MaxLength = 8
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(151, 20)
        Me.txtNome.TabIndex = 22
        Me.txtNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumero
        '
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.Enabled = False
        Me.txtNumero.Location = New System.Drawing.Point(9, 54)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(66, 20)
        Me.txtNumero.TabIndex = 21
        Me.txtNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(6, 106)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(35, 13)
        Me.lblNome.TabIndex = 20
        Me.lblNome.Text = "Nome"
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumero.Location = New System.Drawing.Point(6, 38)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(44, 13)
        Me.lblNumero.TabIndex = 19
        Me.lblNumero.Text = "Número"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGrid)
        Me.GroupBox2.Location = New System.Drawing.Point(192, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(346, 166)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lista de Grupos"
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        Me.DataGrid.AllowUserToResizeColumns = False
        Me.DataGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGrid.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Numero, Me.Nome})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid.Location = New System.Drawing.Point(15, 19)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(315, 131)
        Me.DataGrid.TabIndex = 15
        Me.DataGrid.TabStop = False
        '
        'Numero
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Numero.DefaultCellStyle = DataGridViewCellStyle2
        Me.Numero.HeaderText = "Número"
        Me.Numero.MaxInputLength = 4
        Me.Numero.Name = "Numero"
        Me.Numero.ReadOnly = True
        Me.Numero.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Numero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Numero.Width = 70
        '
        'Nome
        '
        Me.Nome.HeaderText = "Nome"
        Me.Nome.MaxInputLength = 2
        Me.Nome.Name = "Nome"
        Me.Nome.ReadOnly = True
        Me.Nome.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Nome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Nome.Width = 200
        '
        'frmGrupos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.StatusBarProgramas)
        Me.Controls.Add(Me.ToolStripProgramas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmGrupos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "T-Crypt - Gerenciador - Grupos"
        Me.ToolStripProgramas.ResumeLayout(False)
        Me.ToolStripProgramas.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripProgramas As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdProximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdFim As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAdicionar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRemover As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusBarProgramas As System.Windows.Forms.StatusStrip
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Numero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
End Class
