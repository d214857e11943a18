<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrpRcp
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrpRcp))
        Me.ToolStripProgramas = New System.Windows.Forms.ToolStrip()
        Me.cmdEditar = New System.Windows.Forms.ToolStripButton()
        Me.cmdSalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdCancelar = New System.Windows.Forms.ToolStripButton()
        Me.StatusBarProgramas = New System.Windows.Forms.StatusStrip()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkMarcaTodosIds = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboGrupos = New System.Windows.Forms.ComboBox()
        Me.chkListID = New System.Windows.Forms.CheckedListBox()
        Me.cmdFechar = New System.Windows.Forms.Button()
        Me.ToolStripProgramas.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripProgramas
        '
        Me.ToolStripProgramas.AutoSize = False
        Me.ToolStripProgramas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdEditar, Me.cmdSalvar, Me.cmdCancelar})
        Me.ToolStripProgramas.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripProgramas.Name = "ToolStripProgramas"
        Me.ToolStripProgramas.Size = New System.Drawing.Size(515, 50)
        Me.ToolStripProgramas.TabIndex = 12
        Me.ToolStripProgramas.Text = "ToolStripProgramas"
        '
        'cmdEditar
        '
        Me.cmdEditar.AutoSize = False
        Me.cmdEditar.Image = CType(resources.GetObject("cmdEditar.Image"), System.Drawing.Image)
        Me.cmdEditar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEditar.Margin = New System.Windows.Forms.Padding(170, 1, 0, 2)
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
        'StatusBarProgramas
        '
        Me.StatusBarProgramas.Location = New System.Drawing.Point(0, 320)
        Me.StatusBarProgramas.Name = "StatusBarProgramas"
        Me.StatusBarProgramas.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBarProgramas.Size = New System.Drawing.Size(515, 22)
        Me.StatusBarProgramas.TabIndex = 13
        Me.StatusBarProgramas.Text = "StatusStripProgramas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkMarcaTodosIds)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboGrupos)
        Me.GroupBox1.Controls.Add(Me.chkListID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(487, 209)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grupos x Receptores"
        '
        'chkMarcaTodosIds
        '
        Me.chkMarcaTodosIds.AutoSize = True
        Me.chkMarcaTodosIds.Enabled = False
        Me.chkMarcaTodosIds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarcaTodosIds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkMarcaTodosIds.Location = New System.Drawing.Point(334, 168)
        Me.chkMarcaTodosIds.Name = "chkMarcaTodosIds"
        Me.chkMarcaTodosIds.Size = New System.Drawing.Size(147, 20)
        Me.chkMarcaTodosIds.TabIndex = 6
        Me.chkMarcaTodosIds.Text = "Marcar todos os IDs"
        Me.chkMarcaTodosIds.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Grupos"
        '
        'ComboGrupos
        '
        Me.ComboGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGrupos.Location = New System.Drawing.Point(6, 50)
        Me.ComboGrupos.MaxDropDownItems = 5
        Me.ComboGrupos.Name = "ComboGrupos"
        Me.ComboGrupos.Size = New System.Drawing.Size(135, 21)
        Me.ComboGrupos.TabIndex = 2
        '
        'chkListID
        '
        Me.chkListID.CheckOnClick = True
        Me.chkListID.Enabled = False
        Me.chkListID.FormattingEnabled = True
        Me.chkListID.Location = New System.Drawing.Point(158, 19)
        Me.chkListID.Name = "chkListID"
        Me.chkListID.ScrollAlwaysVisible = True
        Me.chkListID.Size = New System.Drawing.Size(170, 169)
        Me.chkListID.TabIndex = 1
        Me.chkListID.ThreeDCheckBoxes = True
        '
        'cmdFechar
        '
        Me.cmdFechar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdFechar.Image = CType(resources.GetObject("cmdFechar.Image"), System.Drawing.Image)
        Me.cmdFechar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFechar.Location = New System.Drawing.Point(447, 268)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(52, 45)
        Me.cmdFechar.TabIndex = 15
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'frmGrpRcp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusBarProgramas)
        Me.Controls.Add(Me.ToolStripProgramas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmGrpRcp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "T-Crypt - Gerenciador - Grupos x Receptores"
        Me.ToolStripProgramas.ResumeLayout(False)
        Me.ToolStripProgramas.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripProgramas As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusBarProgramas As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents chkListID As System.Windows.Forms.CheckedListBox
    Friend WithEvents ComboGrupos As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkMarcaTodosIds As System.Windows.Forms.CheckBox
End Class
