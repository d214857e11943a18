''' <summary>
''' Builds an "about" window whose single label fills the form and shows the application's title and
''' version, centred both in the window and within the label.
''' </summary>
Public Class frmCredits
    Inherits System.Windows.Forms.Form

    Friend lblPrograma As New Label

    Public Sub New()
        Me.Text = "Sobre o Programa"
        Me.StartPosition = FormStartPosition.CenterParent
        lblPrograma.Dock = DockStyle.Fill
        lblPrograma.TextAlign = ContentAlignment.MiddleCenter
        lblPrograma.Text = My.Application.Info.Title & " - V " & My.Application.Info.Version.ToString
        Me.Controls.Add(lblPrograma)
    End Sub
End Class
