' Main window of a database configuration tool. On load it reads the saved configuration. A
' fade-in timer raises the form's opacity using the shared counter i, and a clock timer shows the
' current time in the status bar. Saving makes sure the C:\Config folder exists before writing,
' and clearing blanks the path, user name and password boxes.
Imports System.IO

Imports FirebirdSql.Data.FirebirdClient


Public Class frmPrincipal


    '********************************************************************************************
    '                                   Variáveis Privadas
    '********************************************************************************************
    Dim i As Double


    '********************************************************************************************
    '                                   Procedimentos Privados
    '********************************************************************************************
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick


        ' i starts at 0 and grows by 0.1 each tick, so opacity steps 0, 0.1, 0.2 and so on; once i
        ' passes 1 the timer is disabled.
        If i <= 1 Then
            Me.Opacity = i
            i += 0.1
        Else
            Me.TimerOpacity.Enabled = False
        End If
    End Sub

    Private Sub TimerRelogio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRelogio.Tick


        Me.StatusLabel4.Text = Date.Now()
        Application.DoEvents()
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        ' The folder is created only when absent, so the save always runs with C:\Config in place.
        If (Directory.Exists("C:\Config")) Then

            SalvarArquivoConfig()

        Else

            Directory.CreateDirectory("C:\Config")

            SalvarArquivoConfig()

        End If


    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click


        With Me

            .txtCaminhoBD.Text = ""
            .txtNomeFull.Text = ""
            .txtNomeTec.Text = ""
            .txtNomeTlmkt.Text = ""
            .txtSenhaFull.Text = ""
            .txtSenhaTec.Text = ""
            .txtSenhaTlmkt.Text = ""

        End With


    End Sub

    ''' <summary>
    ''' End stops the process at once, skipping the normal form-closing events.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click

        End

    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Reading here fills the fields before the user can edit or save them.
        LerArquivoConfig()


    End Sub
End Class
