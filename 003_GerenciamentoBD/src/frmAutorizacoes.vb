''' <summary>
''' Autorizações child screen. Leaving or closing it re-enables MDIform's toolbar, which
''' cmdAutorizacoes_Click disabled.
''' </summary>
Public Class frmAutorizacoes
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Gerenciador - Autorizações"
    End Sub

    Private Sub frmAutorizacoes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub
End Class
