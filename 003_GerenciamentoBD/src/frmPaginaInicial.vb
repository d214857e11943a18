''' <summary>
''' Start-page dialog titled Página Inicial, centred on its parent.
''' </summary>
Public Class frmPaginaInicial
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Página Inicial"
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
