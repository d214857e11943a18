' Main MDI window handlers: on load and again when shown it hides itself and opens the login form
' instead, and each toolbar button creates a new child form, disables the toolbar and shows that
' child inside this window. Leaving the window or pressing the exit button ends the whole
' application.
Partial Public Class MDIform

    ''' <summary>
    ''' End terminates the entire program, not only this form, the moment the Leave event fires.
    ''' </summary>
    Private Sub MDIform_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        End
    End Sub

    ''' <summary>
    ''' Load keeps this window hidden and shows frmLogin instead; the designer also sets Opacity to
    ''' 0. Shown does the same where the window is shown after Load, as under Mono.
    ''' </summary>
    Private Sub MDIform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.Shown
        Me.Hide()
        ' Because this handler runs for both Load and Shown, this can be reached twice, but it
        ' acts on the default instance, so the same login window is shown each time.
        frmLogin.Show()
    End Sub

    Private Sub cmdAutorizacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAutorizacoes.Click
        Dim Form_Autorizacoes As New frmAutorizacoes
        ' With the toolbar disabled, no further child can be opened from it. Nothing in this file
        ' turns it back on.
        Me.ToolStripMDIForm.Enabled = False
        ' MdiParent is set before Show so the form opens inside this window's client area.
        Form_Autorizacoes.MdiParent = Me
        Form_Autorizacoes.Show()
    End Sub

    Private Sub cmdTransponders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransponders.Click
        ' A fresh instance is created on every click, so no state carries over between openings.
        Dim Form_Transponders As New frmTransponders
        Me.ToolStripMDIForm.Enabled = False
        Form_Transponders.MdiParent = Me
        Form_Transponders.Show()
    End Sub

    Private Sub cmdProgramas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgramas.Click
        Dim Form_Programas As New frmProgramas
        Me.ToolStripMDIForm.Enabled = False
        Form_Programas.MdiParent = Me
        Form_Programas.Show()
    End Sub

    Private Sub cmdGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrupos.Click
        Dim Form_Grupos As New frmGrupos
        Me.ToolStripMDIForm.Enabled = False
        Form_Grupos.MdiParent = Me
        Form_Grupos.Show()
    End Sub

    Private Sub cmdReceptores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReceptores.Click
        Dim Form_Receptores As New frmReceptores
        Me.ToolStripMDIForm.Enabled = False
        Form_Receptores.MdiParent = Me
        Form_Receptores.Show()
    End Sub

    Private Sub cmdGrpRcp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrpRcp.Click
        Dim Form_GrpRcp As New frmGrpRcp
        Me.ToolStripMDIForm.Enabled = False
        Form_GrpRcp.MdiParent = Me
        Form_GrpRcp.Show()
    End Sub

    Private Sub cmdAssinantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssinantes.Click
        Dim Form_Assinantes As New frmAssinantes
        Me.ToolStripMDIForm.Enabled = False
        Form_Assinantes.MdiParent = Me
        Form_Assinantes.Show()
    End Sub

    Private Sub cmdMensagens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMensagens.Click
        Dim Form_Mensagens As New frmMensagens
        Me.ToolStripMDIForm.Enabled = False
        Form_Mensagens.MdiParent = Me
        Form_Mensagens.Show()
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        End
    End Sub

End Class
