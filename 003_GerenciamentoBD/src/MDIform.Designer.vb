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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.BaseDeDadosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SobreOprogramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaseDeDadosToolStripMenuItem1, Me.SobreOprogramaToolStripMenuItem, Me.SairToolStripMenuItem})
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
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(944, 757)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MDIform"
        Me.Text = "GERENCIADOR DE BASE DE DADOS FIREBIRD"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents BaseDeDadosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents SobreOprogramaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
