''' <summary>
''' Main Windows Forms screen for editing a set of configuration fields. On load it calls
''' LerArquivoConfig to fill the form, and Salvar creates C:\Config if needed before calling
''' SalvarArquivoConfig. One timer fades the window in, another shows the current time in the status
''' bar, and KeyPress handlers block letters in several fields.
''' </summary>
Public Class frmPrincipal
    ''' <summary>
    ''' Fade level for TimerOpacity; it starts at 0, the Double default, and is never reset.
    ''' </summary>
    Dim i As Double

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        ' Adding 0.1 ten times gives just under 1.0. So eleven ticks set the opacity, from 0 up to
        ' about 1, and the twelfth tick, with i near 1.1, stops the timer.
        If i <= 1.0 Then
            Me.Opacity = i
            i += 0.1
        Else
            Me.TimerOpacity.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Exits through End, which stops the process at once without raising the form's closing
    ''' events.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click

        End

    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click

        ' Only the text fields and the port box are cleared; the Leste/Oeste choice keeps its
        ' state.
        txtNetworkId.Text = ""
        txtNumMsgRajada.Text = ""
        txtNumRecepRajada.Text = ""
        txtPidAnalise.Text = ""
        txtPidEcm.Text = ""
        txtPosiOrbital.Text = ""
        cmbPortaCom.Text = ""
        txtTempo.Text = ""

    End Sub

    ''' <summary>
    ''' Each handler sets both options, so exactly one ends up checked.
    ''' </summary>
    Private Sub optLeste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLeste.Click
        optOeste.Checked = False
        optLeste.Checked = True
    End Sub

    Private Sub optOeste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOeste.Click
        optOeste.Checked = True
        optLeste.Checked = False
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        ' The folder is created first so the save has somewhere to write; both branches then save
        ' the same way.
        If IO.Directory.Exists("C:\Config") = True Then
            SalvarArquivoConfig()
        Else
            IO.Directory.CreateDirectory("C:\Config")
            SalvarArquivoConfig()
        End If

    End Sub

    Private Sub txtNetworkId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNetworkId.KeyPress
        ' Only letters are rejected, so digits, symbols and Backspace still go through; pasted
        ' text does not raise KeyPress.
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPosiOrbital_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPosiOrbital.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtNumMsgRajada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumMsgRajada.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtNumRecepRajada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumRecepRajada.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    Private Sub cmbPortaCom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPortaCom.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LerArquivoConfig()
    End Sub

    Private Sub TimerRelogio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRelogio.Tick
        StatusLabel4.Text = Date.Now
        Application.DoEvents()
    End Sub

    Private Sub StatusLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel3.Click

    End Sub

End Class
