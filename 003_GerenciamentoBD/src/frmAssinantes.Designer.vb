<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssinantes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssinantes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusBarAssinantes = New System.Windows.Forms.StatusStrip()
        Me.ToolStripAutorizacoes = New System.Windows.Forms.ToolStrip()
        Me.cmdInicio = New System.Windows.Forms.ToolStripButton()
        Me.cmdAnterior = New System.Windows.Forms.ToolStripButton()
        Me.cmdProximo = New System.Windows.Forms.ToolStripButton()
        Me.cmdFim = New System.Windows.Forms.ToolStripButton()
        Me.cmdEditar = New System.Windows.Forms.ToolStripButton()
        Me.cmdSalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdCancelar = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PessoaFJ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPFCNPJ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Endereco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Complemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bairro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Celular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacoes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCEP = New System.Windows.Forms.MaskedTextBox()
        Me.txtCelular = New System.Windows.Forms.MaskedTextBox()
        Me.txtFax = New System.Windows.Forms.MaskedTextBox()
        Me.txtTelefone = New System.Windows.Forms.MaskedTextBox()
        Me.txtObservacoes = New System.Windows.Forms.TextBox()
        Me.lblObservacoes = New System.Windows.Forms.Label()
        Me.lblCelular = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.cmbEstado = New System.Windows.Forms.ComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.txtCidade = New System.Windows.Forms.TextBox()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtBairro = New System.Windows.Forms.TextBox()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtComplemento = New System.Windows.Forms.TextBox()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtEndereco = New System.Windows.Forms.TextBox()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtCPFCNPJ = New System.Windows.Forms.TextBox()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.txtRG = New System.Windows.Forms.TextBox()
        Me.lblCPFCNPJ = New System.Windows.Forms.Label()
        Me.cmbFISJUR = New System.Windows.Forms.ComboBox()
        Me.lblFJ = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblId = New System.Windows.Forms.Label()
        Me.cmdFechar = New System.Windows.Forms.Button()
        Me.txtPesquisa = New System.Windows.Forms.TextBox()
        Me.lblPesquisa = New System.Windows.Forms.Label()
        Me.ToolStripAutorizacoes.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBarAssinantes
        '
        Me.StatusBarAssinantes.Location = New System.Drawing.Point(0, 508)
        Me.StatusBarAssinantes.Name = "StatusBarAssinantes"
        Me.StatusBarAssinantes.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBarAssinantes.Size = New System.Drawing.Size(710, 22)
        Me.StatusBarAssinantes.TabIndex = 2
        Me.StatusBarAssinantes.Text = "StatusStrip1"
        '
        'ToolStripAutorizacoes
        '
        Me.ToolStripAutorizacoes.AutoSize = False
        Me.ToolStripAutorizacoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdInicio, Me.cmdAnterior, Me.cmdProximo, Me.cmdFim, Me.cmdEditar, Me.cmdSalvar, Me.cmdCancelar})
        Me.ToolStripAutorizacoes.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripAutorizacoes.Name = "ToolStripAutorizacoes"
        Me.ToolStripAutorizacoes.Size = New System.Drawing.Size(710, 50)
        Me.ToolStripAutorizacoes.TabIndex = 16
        Me.ToolStripAutorizacoes.Text = "ToolStripAutorizacoes"
        '
        'cmdInicio
        '
        Me.cmdInicio.AutoSize = False
        Me.cmdInicio.Image = CType(resources.GetObject("cmdInicio.Image"), System.Drawing.Image)
        Me.cmdInicio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInicio.Margin = New System.Windows.Forms.Padding(160, 1, 0, 2)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPesquisa)
        Me.GroupBox1.Controls.Add(Me.lblPesquisa)
        Me.GroupBox1.Controls.Add(Me.DataGrid)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(686, 186)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lista de Assinantes"
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        Me.DataGrid.AllowUserToResizeColumns = False
        Me.DataGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Nome, Me.PessoaFJ, Me.RG, Me.CPFCNPJ, Me.Endereco, Me.Numero, Me.Complemento, Me.Bairro, Me.Cidade, Me.Estado, Me.Cep, Me.Telefone, Me.Fax, Me.Celular, Me.Observacoes})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(674, 136)
        Me.DataGrid.TabIndex = 3
        Me.DataGrid.TabStop = False
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ID.Width = 70
        '
        'Nome
        '
        Me.Nome.HeaderText = "Nome"
        Me.Nome.Name = "Nome"
        Me.Nome.ReadOnly = True
        Me.Nome.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Nome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Nome.Width = 200
        '
        'PessoaFJ
        '
        Me.PessoaFJ.HeaderText = "F/J"
        Me.PessoaFJ.Name = "PessoaFJ"
        Me.PessoaFJ.ReadOnly = True
        Me.PessoaFJ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PessoaFJ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PessoaFJ.Width = 50
        '
        'RG
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RG.DefaultCellStyle = DataGridViewCellStyle4
        Me.RG.HeaderText = "RG"
        Me.RG.Name = "RG"
        Me.RG.ReadOnly = True
        Me.RG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RG.Width = 150
        '
        'CPFCNPJ
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CPFCNPJ.DefaultCellStyle = DataGridViewCellStyle6
        Me.CPFCNPJ.HeaderText = "CPF / CNPJ"
        Me.CPFCNPJ.Name = "CPFCNPJ"
        Me.CPFCNPJ.ReadOnly = True
        Me.CPFCNPJ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CPFCNPJ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CPFCNPJ.Width = 150
        '
        'Endereco
        '
        Me.Endereco.HeaderText = "Endereço"
        Me.Endereco.Name = "Endereco"
        Me.Endereco.ReadOnly = True
        Me.Endereco.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Endereco.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Endereco.Width = 200
        '
        'Numero
        '
        Me.Numero.HeaderText = "Nº"
        Me.Numero.Name = "Numero"
        Me.Numero.ReadOnly = True
        Me.Numero.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Numero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Numero.Width = 70
        '
        'Complemento
        '
        Me.Complemento.HeaderText = "Complemento"
        Me.Complemento.Name = "Complemento"
        Me.Complemento.ReadOnly = True
        Me.Complemento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Complemento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Bairro
        '
        Me.Bairro.HeaderText = "Bairro"
        Me.Bairro.Name = "Bairro"
        Me.Bairro.ReadOnly = True
        Me.Bairro.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Bairro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bairro.Width = 150
        '
        'Cidade
        '
        Me.Cidade.HeaderText = "Cidade"
        Me.Cidade.Name = "Cidade"
        Me.Cidade.ReadOnly = True
        Me.Cidade.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cidade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cidade.Width = 150
        '
        'Estado
        '
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Estado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Estado.Width = 50
        '
        'Cep
        '
        Me.Cep.HeaderText = "CEP"
        Me.Cep.Name = "Cep"
        Me.Cep.ReadOnly = True
        Me.Cep.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cep.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cep.Width = 70
        '
        'Telefone
        '
        Me.Telefone.HeaderText = "Telefone"
        Me.Telefone.Name = "Telefone"
        Me.Telefone.ReadOnly = True
        Me.Telefone.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Telefone.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Fax
        '
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ReadOnly = True
        Me.Fax.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Fax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Celular
        '
        Me.Celular.HeaderText = "Celular"
        Me.Celular.Name = "Celular"
        Me.Celular.ReadOnly = True
        Me.Celular.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Celular.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Observacoes
        '
        Me.Observacoes.HeaderText = "Observações"
        Me.Observacoes.Name = "Observacoes"
        Me.Observacoes.ReadOnly = True
        Me.Observacoes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Observacoes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Observacoes.Width = 350
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCEP)
        Me.GroupBox2.Controls.Add(Me.txtCelular)
        Me.GroupBox2.Controls.Add(Me.txtFax)
        Me.GroupBox2.Controls.Add(Me.txtTelefone)
        Me.GroupBox2.Controls.Add(Me.txtObservacoes)
        Me.GroupBox2.Controls.Add(Me.lblObservacoes)
        Me.GroupBox2.Controls.Add(Me.lblCelular)
        Me.GroupBox2.Controls.Add(Me.lblFax)
        Me.GroupBox2.Controls.Add(Me.lblTelefone)
        Me.GroupBox2.Controls.Add(Me.lblCEP)
        Me.GroupBox2.Controls.Add(Me.cmbEstado)
        Me.GroupBox2.Controls.Add(Me.lblEstado)
        Me.GroupBox2.Controls.Add(Me.txtCidade)
        Me.GroupBox2.Controls.Add(Me.lblCidade)
        Me.GroupBox2.Controls.Add(Me.txtBairro)
        Me.GroupBox2.Controls.Add(Me.lblBairro)
        Me.GroupBox2.Controls.Add(Me.txtComplemento)
        Me.GroupBox2.Controls.Add(Me.lblComplemento)
        Me.GroupBox2.Controls.Add(Me.txtNumero)
        Me.GroupBox2.Controls.Add(Me.lblNumero)
        Me.GroupBox2.Controls.Add(Me.txtEndereco)
        Me.GroupBox2.Controls.Add(Me.lblEndereco)
        Me.GroupBox2.Controls.Add(Me.txtCPFCNPJ)
        Me.GroupBox2.Controls.Add(Me.lblRG)
        Me.GroupBox2.Controls.Add(Me.txtRG)
        Me.GroupBox2.Controls.Add(Me.lblCPFCNPJ)
        Me.GroupBox2.Controls.Add(Me.cmbFISJUR)
        Me.GroupBox2.Controls.Add(Me.lblFJ)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Controls.Add(Me.lblNome)
        Me.GroupBox2.Controls.Add(Me.txtID)
        Me.GroupBox2.Controls.Add(Me.lblId)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(686, 205)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cadastro de Assinantes"
        '
        'txtCEP
        '
        Me.txtCEP.BackColor = System.Drawing.Color.White
        Me.txtCEP.Enabled = False
        Me.txtCEP.Location = New System.Drawing.Point(568, 125)
        Me.txtCEP.Mask = "#####-###"
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(97, 20)
        Me.txtCEP.TabIndex = 11
        Me.txtCEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCelular
        '
        Me.txtCelular.BackColor = System.Drawing.Color.White
        Me.txtCelular.Enabled = False
        Me.txtCelular.Location = New System.Drawing.Point(284, 166)
        Me.txtCelular.Mask = "(##) ####-####"
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(90, 20)
        Me.txtCelular.TabIndex = 14
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.Enabled = False
        Me.txtFax.Location = New System.Drawing.Point(188, 166)
        Me.txtFax.Mask = "(##) ####-####"
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(90, 20)
        Me.txtFax.TabIndex = 13
        '
        'txtTelefone
        '
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.Enabled = False
        Me.txtTelefone.Location = New System.Drawing.Point(92, 166)
        Me.txtTelefone.Mask = "(##) ####-####"
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(90, 20)
        Me.txtTelefone.TabIndex = 12
        '
        'txtObservacoes
        '
        Me.txtObservacoes.BackColor = System.Drawing.Color.White
        Me.txtObservacoes.Enabled = False
        Me.txtObservacoes.Location = New System.Drawing.Point(380, 166)
        Me.txtObservacoes.MaxLength = 200
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.Size = New System.Drawing.Size(285, 20)
        Me.txtObservacoes.TabIndex = 15
        '
        'lblObservacoes
        '
        Me.lblObservacoes.AutoSize = True
        Me.lblObservacoes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblObservacoes.Location = New System.Drawing.Point(377, 150)
        Me.lblObservacoes.Name = "lblObservacoes"
        Me.lblObservacoes.Size = New System.Drawing.Size(70, 13)
        Me.lblObservacoes.TabIndex = 30
        Me.lblObservacoes.Text = "Observações"
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCelular.Location = New System.Drawing.Point(280, 150)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 28
        Me.lblCelular.Text = "Celular"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFax.Location = New System.Drawing.Point(185, 150)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(24, 13)
        Me.lblFax.TabIndex = 26
        Me.lblFax.Text = "Fax"
        '
        'lblTelefone
        '
        Me.lblTelefone.AutoSize = True
        Me.lblTelefone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTelefone.Location = New System.Drawing.Point(89, 150)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefone.TabIndex = 24
        Me.lblTelefone.Text = "Telefone"
        '
        'lblCEP
        '
        Me.lblCEP.AutoSize = True
        Me.lblCEP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCEP.Location = New System.Drawing.Point(565, 107)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(28, 13)
        Me.lblCEP.TabIndex = 22
        Me.lblCEP.Text = "CEP"
        '
        'cmbEstado
        '
        Me.cmbEstado.AutoCompleteCustomSource.AddRange(New String() {"AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SP", "SE", "TO"})
        Me.cmbEstado.BackColor = System.Drawing.Color.White
        Me.cmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstado.Enabled = False
        Me.cmbEstado.Items.AddRange(New Object() {"", "AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SP", "SE", "TO"})
        Me.cmbEstado.Location = New System.Drawing.Point(499, 124)
        Me.cmbEstado.MaxDropDownItems = 5
        Me.cmbEstado.Name = "cmbEstado"
        Me.cmbEstado.Size = New System.Drawing.Size(63, 21)
        Me.cmbEstado.TabIndex = 10
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstado.Location = New System.Drawing.Point(496, 107)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 20
        Me.lblEstado.Text = "Estado"
        '
        'txtCidade
        '
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.Enabled = False
        Me.txtCidade.Location = New System.Drawing.Point(284, 124)
        Me.txtCidade.MaxLength = 30
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(209, 20)
        Me.txtCidade.TabIndex = 9
        '
        'lblCidade
        '
        Me.lblCidade.AutoSize = True
        Me.lblCidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCidade.Location = New System.Drawing.Point(286, 107)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(40, 13)
        Me.lblCidade.TabIndex = 18
        Me.lblCidade.Text = "Cidade"
        '
        'txtBairro
        '
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.Enabled = False
        Me.txtBairro.Location = New System.Drawing.Point(92, 125)
        Me.txtBairro.MaxLength = 30
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(185, 20)
        Me.txtBairro.TabIndex = 8
        '
        'lblBairro
        '
        Me.lblBairro.AutoSize = True
        Me.lblBairro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBairro.Location = New System.Drawing.Point(89, 109)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(34, 13)
        Me.lblBairro.TabIndex = 16
        Me.lblBairro.Text = "Bairro"
        '
        'txtComplemento
        '
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.Enabled = False
        Me.txtComplemento.Location = New System.Drawing.Point(480, 84)
        Me.txtComplemento.MaxLength = 20
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(185, 20)
        Me.txtComplemento.TabIndex = 7
        '
        'lblComplemento
        '
        Me.lblComplemento.AutoSize = True
        Me.lblComplemento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblComplemento.Location = New System.Drawing.Point(477, 68)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(71, 13)
        Me.lblComplemento.TabIndex = 14
        Me.lblComplemento.Text = "Complemento"
        '
        'txtNumero
        '
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.Enabled = False
        Me.txtNumero.Location = New System.Drawing.Point(410, 84)
        Me.txtNumero.MaxLength = 10
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(64, 20)
        Me.txtNumero.TabIndex = 6
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumero.Location = New System.Drawing.Point(407, 68)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(19, 13)
        Me.lblNumero.TabIndex = 12
        Me.lblNumero.Text = "Nº"
        '
        'txtEndereco
        '
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.Enabled = False
        Me.txtEndereco.Location = New System.Drawing.Point(92, 84)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(312, 20)
        Me.txtEndereco.TabIndex = 5
        '
        'lblEndereco
        '
        Me.lblEndereco.AutoSize = True
        Me.lblEndereco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEndereco.Location = New System.Drawing.Point(89, 68)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(53, 13)
        Me.lblEndereco.TabIndex = 10
        Me.lblEndereco.Text = "Endereço"
        '
        'txtCPFCNPJ
        '
        Me.txtCPFCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCPFCNPJ.Enabled = False
        Me.txtCPFCNPJ.Location = New System.Drawing.Point(517, 42)
        Me.txtCPFCNPJ.MaxLength = 20
        Me.txtCPFCNPJ.Name = "txtCPFCNPJ"
        Me.txtCPFCNPJ.Size = New System.Drawing.Size(148, 20)
        Me.txtCPFCNPJ.TabIndex = 4
        '
        'lblRG
        '
        Me.lblRG.AutoSize = True
        Me.lblRG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRG.Location = New System.Drawing.Point(355, 26)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(23, 13)
        Me.lblRG.TabIndex = 8
        Me.lblRG.Text = "RG"
        '
        'txtRG
        '
        Me.txtRG.BackColor = System.Drawing.Color.White
        Me.txtRG.Enabled = False
        Me.txtRG.Location = New System.Drawing.Point(358, 42)
        Me.txtRG.MaxLength = 20
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(153, 20)
        Me.txtRG.TabIndex = 3
        '
        'lblCPFCNPJ
        '
        Me.lblCPFCNPJ.AutoSize = True
        Me.lblCPFCNPJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCPFCNPJ.Location = New System.Drawing.Point(514, 26)
        Me.lblCPFCNPJ.Name = "lblCPFCNPJ"
        Me.lblCPFCNPJ.Size = New System.Drawing.Size(59, 13)
        Me.lblCPFCNPJ.TabIndex = 6
        Me.lblCPFCNPJ.Text = "CPF/CNPJ"
        '
        'cmbFISJUR
        '
        Me.cmbFISJUR.BackColor = System.Drawing.Color.White
        Me.cmbFISJUR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFISJUR.Enabled = False
        Me.cmbFISJUR.Items.AddRange(New Object() {"", "F", "J"})
        Me.cmbFISJUR.Location = New System.Drawing.Point(289, 41)
        Me.cmbFISJUR.MaxDropDownItems = 5
        Me.cmbFISJUR.Name = "cmbFISJUR"
        Me.cmbFISJUR.Size = New System.Drawing.Size(63, 21)
        Me.cmbFISJUR.TabIndex = 2
        '
        'lblFJ
        '
        Me.lblFJ.AutoSize = True
        Me.lblFJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFJ.Location = New System.Drawing.Point(286, 25)
        Me.lblFJ.Name = "lblFJ"
        Me.lblFJ.Size = New System.Drawing.Size(39, 13)
        Me.lblFJ.TabIndex = 4
        Me.lblFJ.Text = "Fis/Jur"
        '
        'txtNome
        '
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.Enabled = False
        Me.txtNome.Location = New System.Drawing.Point(92, 42)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(191, 20)
        Me.txtNome.TabIndex = 1
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(89, 26)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(35, 13)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Nome"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.White
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(9, 42)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(54, 20)
        Me.txtID.TabIndex = 0
        Me.txtID.TabStop = False
        Me.txtID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblId.Location = New System.Drawing.Point(6, 26)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(18, 13)
        Me.lblId.TabIndex = 0
        Me.lblId.Text = "ID"
        '
        'cmdFechar
        '
        Me.cmdFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdFechar.Image = CType(resources.GetObject("cmdFechar.Image"), System.Drawing.Image)
        Me.cmdFechar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFechar.Location = New System.Drawing.Point(646, 456)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(52, 45)
        Me.cmdFechar.TabIndex = 13
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'txtPesquisa
        '
        Me.txtPesquisa.Location = New System.Drawing.Point(66, 161)
        Me.txtPesquisa.MaxLength = 5
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(72, 20)
        Me.txtPesquisa.TabIndex = 6
        Me.txtPesquisa.TabStop = False
        '
        'lblPesquisa
        '
        Me.lblPesquisa.AutoSize = True
        Me.lblPesquisa.Location = New System.Drawing.Point(7, 164)
        Me.lblPesquisa.Name = "lblPesquisa"
        Me.lblPesquisa.Size = New System.Drawing.Size(57, 13)
        Me.lblPesquisa.TabIndex = 5
        Me.lblPesquisa.Text = "Buscar ID:"
        '
        'frmAssinantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStripAutorizacoes)
        Me.Controls.Add(Me.StatusBarAssinantes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAssinantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "T-Crypt - Gerenciador -  Assinantes"
        Me.ToolStripAutorizacoes.ResumeLayout(False)
        Me.ToolStripAutorizacoes.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBarAssinantes As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripAutorizacoes As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdProximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdFim As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents lblFJ As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtCPFCNPJ As System.Windows.Forms.TextBox
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents txtRG As System.Windows.Forms.TextBox
    Friend WithEvents lblCPFCNPJ As System.Windows.Forms.Label
    Friend WithEvents cmbFISJUR As System.Windows.Forms.ComboBox
    Friend WithEvents txtComplemento As System.Windows.Forms.TextBox
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents cmbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtCidade As System.Windows.Forms.TextBox
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents txtBairro As System.Windows.Forms.TextBox
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtObservacoes As System.Windows.Forms.TextBox
    Friend WithEvents lblObservacoes As System.Windows.Forms.Label
    Friend WithEvents lblCelular As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCelular As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtFax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCEP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PessoaFJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPFCNPJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Endereco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Numero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Complemento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bairro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Celular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacoes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents lblPesquisa As System.Windows.Forms.Label
End Class
