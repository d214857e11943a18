''' <summary>
''' Login form that shows a running clock in the status bar, checks that both user and password
''' fields are filled before calling LerArquivoConfigLogin, and on a separate timer deletes a flag
''' file whenever it exists.
''' </summary>
Public Class frmLogin

    ' Timer que marca as horas do relogio
    Private Sub TimerRelogio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRelogio.Tick
        Status3.Text = Date.Now
        ' Processes pending window messages so the form stays responsive while the clock
        ' refreshes.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ' Funcao que encerra a aplicacao
    Private Sub cmdCancelarLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelarLogin.Click
        System.Windows.Forms.Application.Exit()
    End Sub


    Private Sub btnOkLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkLogin.Click
        If txtUserLogin.Text <> "" And txtSenhaLogin.Text <> "" Then
            Me.Cursor = Cursors.WaitCursor
            ' Both buttons stay disabled after LerArquivoConfigLogin returns, because this handler
            ' never turns them back on.
            btnOkLogin.Enabled = False
            cmdCancelarLogin.Enabled = False
            LerArquivoConfigLogin()
            Me.Cursor = Cursors.Default
        Else
            MsgBox("Favor preencher todos os campos.", MsgBoxStyle.Exclamation, "Login")
        End If
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Focus()
        txtUserLogin.Focus()
    End Sub

    Private Sub tmrFlagLogin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlagLogin.Tick
        ' Any error skips straight to the end, so a failed check or delete is ignored and retried
        ' on the next tick.
        On Error GoTo finaliza
        If Dir("C:\NetProg\FLAG") <> "" Then
            Kill("C:\NetProg\FLAG")
        End If
finaliza:
    End Sub
End Class
