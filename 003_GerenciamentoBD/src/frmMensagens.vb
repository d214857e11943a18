''' <summary>
''' Mensagens child screen. Leaving or closing it re-enables MDIform's toolbar, which
''' cmdMensagens_Click disabled.
''' </summary>
Public Class frmMensagens
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Gerenciador - Mensagens"
    End Sub

    Private Sub frmMensagens_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub
End Class
