<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceptores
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReceptores))
        Me.ToolStripReceptores = New System.Windows.Forms.ToolStrip
        Me.cmdInicio = New System.Windows.Forms.ToolStripButton
        Me.cmdAnterior = New System.Windows.Forms.ToolStripButton
        Me.cmdProximo = New System.Windows.Forms.ToolStripButton
        Me.cmdFim = New System.Windows.Forms.ToolStripButton
        Me.cmdEditar = New System.Windows.Forms.ToolStripButton
        Me.cmdAdicionar = New System.Windows.Forms.ToolStripButton
        Me.cmdSalvar = New System.Windows.Forms.ToolStripButton
        Me.cmdCancelar = New System.Windows.Forms.ToolStripButton
        Me.StatusBarReceptores = New System.Windows.Forms.StatusStrip
        Me.cmdFechar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtVersaoSW = New System.Windows.Forms.TextBox
        Me.lblVersaoSW = New System.Windows.Forms.Label
        Me.txtVersaoHW = New System.Windows.Forms.TextBox
        Me.lblVersaoHW = New System.Windows.Forms.Label
        Me.txtPartNumber = New System.Windows.Forms.TextBox
        Me.lblPartNumber = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.txtIDReceptor = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DataGrid = New System.Windows.Forms.DataGridView
        Me.IDReceptor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PartNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VersaoHW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VersaoSW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tmrFlagReceptores = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripReceptores.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripReceptores
        '
        Me.ToolStripReceptores.AutoSize = False
        Me.ToolStripReceptores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdInicio, Me.cmdAnterior, Me.cmdProximo, Me.cmdFim, Me.cmdEditar, Me.cmdAdicionar, Me.cmdSalvar, Me.cmdCancelar})
        Me.ToolStripReceptores.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripReceptores.Name = "ToolStripReceptores"
        Me.ToolStripReceptores.Size = New System.Drawing.Size(595, 50)
        Me.ToolStripReceptores.TabIndex = 7
        Me.ToolStripReceptores.Text = "ToolStripAutorizacoes"
        '
        'cmdInicio
        '
        Me.cmdInicio.AutoSize = False
        Me.cmdInicio.Image = CType(resources.GetObject("cmdInicio.Image"), System.Drawing.Image)
        Me.cmdInicio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInicio.Margin = New System.Windows.Forms.Padding(80, 1, 0, 2)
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
        Me.cmdProximo.RightToLeft = System.Windows.Forms.RightToLeft.No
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
        'StatusBarReceptores
        '
        Me.StatusBarReceptores.Location = New System.Drawing.Point(0, 491)
        Me.StatusBarReceptores.Name = "StatusBarReceptores"
        Me.StatusBarReceptores.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBarReceptores.Size = New System.Drawing.Size(595, 22)
        Me.StatusBarReceptores.TabIndex = 5
        Me.StatusBarReceptores.Text = "StatusStrip1"
        '
        'cmdFechar
        '
        Me.cmdFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdFechar.Image = CType(resources.GetObject("cmdFechar.Image"), System.Drawing.Image)
        Me.cmdFechar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFechar.Location = New System.Drawing.Point(527, 440)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(52, 45)
        Me.cmdFechar.TabIndex = 6
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.cmbStatus)
        Me.GroupBox1.Controls.Add(Me.txtIDReceptor)
        Me.GroupBox1.Controls.Add(Me.lblID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 139)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Receptor"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtVersaoSW)
        Me.GroupBox2.Controls.Add(Me.lblVersaoSW)
        Me.GroupBox2.Controls.Add(Me.txtVersaoHW)
        Me.GroupBox2.Controls.Add(Me.lblVersaoHW)
        Me.GroupBox2.Controls.Add(Me.txtPartNumber)
        Me.GroupBox2.Controls.Add(Me.lblPartNumber)
        Me.GroupBox2.Location = New System.Drawing.Point(257, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(249, 107)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurações"
        '
        'txtVersaoSW
        '
        Me.txtVersaoSW.BackColor = System.Drawing.Color.White
        Me.txtVersaoSW.Enabled = False
        Me.txtVersaoSW.ForeColor = System.Drawing.Color.Black
        Me.txtVersaoSW.Location = New System.Drawing.Point(84, 76)
        Me.txtVersaoSW.MaxLength = 20
        Me.txtVersaoSW.Name = "txtVersaoSW"
        Me.txtVersaoSW.Size = New System.Drawing.Size(159, 20)
        Me.txtVersaoSW.TabIndex = 4
        Me.txtVersaoSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVersaoSW
        '
        Me.lblVersaoSW.AutoSize = True
        Me.lblVersaoSW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersaoSW.Location = New System.Drawing.Point(6, 79)
        Me.lblVersaoSW.Name = "lblVersaoSW"
        Me.lblVersaoSW.Size = New System.Drawing.Size(64, 13)
        Me.lblVersaoSW.TabIndex = 10
        Me.lblVersaoSW.Text = "Versão SW:"
        '
        'txtVersaoHW
        '
        Me.txtVersaoHW.BackColor = System.Drawing.Color.White
        Me.txtVersaoHW.Enabled = False
        Me.txtVersaoHW.ForeColor = System.Drawing.Color.Black
        Me.txtVersaoHW.Location = New System.Drawing.Point(84, 50)
        Me.txtVersaoHW.MaxLength = 20
        Me.txtVersaoHW.Name = "txtVersaoHW"
        Me.txtVersaoHW.Size = New System.Drawing.Size(159, 20)
        Me.txtVersaoHW.TabIndex = 3
        Me.txtVersaoHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVersaoHW
        '
        Me.lblVersaoHW.AutoSize = True
        Me.lblVersaoHW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersaoHW.Location = New System.Drawing.Point(6, 53)
        Me.lblVersaoHW.Name = "lblVersaoHW"
        Me.lblVersaoHW.Size = New System.Drawing.Size(68, 13)
        Me.lblVersaoHW.TabIndex = 8
        Me.lblVersaoHW.Text = "Versão HW: "
        '
        'txtPartNumber
        '
        Me.txtPartNumber.BackColor = System.Drawing.Color.White
        Me.txtPartNumber.Enabled = False
        Me.txtPartNumber.ForeColor = System.Drawing.Color.Black
        Me.txtPartNumber.Location = New System.Drawing.Point(84, 23)
        Me.txtPartNumber.MaxLength = 20
        Me.txtPartNumber.Name = "txtPartNumber"
        Me.txtPartNumber.Size = New System.Drawing.Size(159, 20)
        Me.txtPartNumber.TabIndex = 2
        Me.txtPartNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPartNumber
        '
        Me.lblPartNumber.AutoSize = True
        Me.lblPartNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPartNumber.Location = New System.Drawing.Point(6, 27)
        Me.lblPartNumber.Name = "lblPartNumber"
        Me.lblPartNumber.Size = New System.Drawing.Size(72, 13)
        Me.lblPartNumber.TabIndex = 6
        Me.lblPartNumber.Text = "Part Number: "
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(115, 26)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.BackColor = System.Drawing.Color.White
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Enabled = False
        Me.cmbStatus.ForeColor = System.Drawing.Color.Black
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"VIVO", "MORTO"})
        Me.cmbStatus.Location = New System.Drawing.Point(118, 42)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(79, 21)
        Me.cmbStatus.TabIndex = 1
        '
        'txtIDReceptor
        '
        Me.txtIDReceptor.BackColor = System.Drawing.Color.White
        Me.txtIDReceptor.Enabled = False
        Me.txtIDReceptor.ForeColor = System.Drawing.Color.Black
        Me.txtIDReceptor.Location = New System.Drawing.Point(18, 43)
        Me.txtIDReceptor.MaxLength = 5
        Me.txtIDReceptor.Name = "txtIDReceptor"
        Me.txtIDReceptor.Size = New System.Drawing.Size(57, 20)
        Me.txtIDReceptor.TabIndex = 0
        Me.txtIDReceptor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblID.Location = New System.Drawing.Point(15, 26)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(18, 13)
        Me.lblID.TabIndex = 2
        Me.lblID.Text = "ID"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGrid)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 198)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(567, 236)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lista de Receptores"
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
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDReceptor, Me.Status, Me.PartNum, Me.VersaoHW, Me.VersaoSW})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid.Location = New System.Drawing.Point(9, 24)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(545, 194)
        Me.DataGrid.TabIndex = 5
        Me.DataGrid.TabStop = False
        '
        'IDReceptor
        '
        Me.IDReceptor.HeaderText = "ID Receptor"
        Me.IDReceptor.MaxInputLength = 4
        Me.IDReceptor.Name = "IDReceptor"
        Me.IDReceptor.ReadOnly = True
        Me.IDReceptor.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDReceptor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PartNum
        '
        Me.PartNum.HeaderText = "Part Number"
        Me.PartNum.Name = "PartNum"
        Me.PartNum.ReadOnly = True
        Me.PartNum.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PartNum.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'VersaoHW
        '
        Me.VersaoHW.HeaderText = "Versão HW"
        Me.VersaoHW.Name = "VersaoHW"
        Me.VersaoHW.ReadOnly = True
        Me.VersaoHW.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.VersaoHW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'VersaoSW
        '
        Me.VersaoSW.HeaderText = "Versão SW"
        Me.VersaoSW.Name = "VersaoSW"
        Me.VersaoSW.ReadOnly = True
        Me.VersaoSW.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.VersaoSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tmrFlagReceptores
        '
        Me.tmrFlagReceptores.Interval = 3000
        '
        'frmReceptores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 513)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.StatusBarReceptores)
        Me.Controls.Add(Me.ToolStripReceptores)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReceptores"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "T-Crypt - Gerenciador - Receptores"
        Me.ToolStripReceptores.ResumeLayout(False)
        Me.ToolStripReceptores.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripReceptores As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdProximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdFim As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAdicionar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusBarReceptores As System.Windows.Forms.StatusStrip
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIDReceptor As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVersaoSW As System.Windows.Forms.TextBox
    Friend WithEvents lblVersaoSW As System.Windows.Forms.Label
    Friend WithEvents txtVersaoHW As System.Windows.Forms.TextBox
    Friend WithEvents lblVersaoHW As System.Windows.Forms.Label
    Friend WithEvents txtPartNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblPartNumber As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents IDReceptor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VersaoHW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VersaoSW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrFlagReceptores As System.Windows.Forms.Timer
End Class
