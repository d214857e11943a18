Public Class frmTransponders

    Private Sub frmTransponders_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        ' Each time focus leaves this window or it closes, the main window's toolbar is re-enabled.
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub

    Private Sub frmTransponders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
