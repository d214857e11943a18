Public Class frmGrpRcp

    Dim caminhoBD As String
    ' The GRUPO of each combo entry, in the combo's order.
    Dim grupos As New List(Of String)

    Private Sub frmGrpRcp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        ' Re-enables the main window toolbar when this form loses focus or closes.
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub

    Private Sub frmGrpRcp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LerArquivoConfigGruposXRecep()
    End Sub

    Private Sub LerArquivoConfigGruposXRecep()
        ' Any error skips to the next statement. If filling the combo fails, the form still opens
        ' with an empty combo.
        On Error GoTo ErrorHandler

        With Me

            If System.IO.File.Exists(pathprogramafiles & "\Config\ConfigBD.ini") = True Then
                '// Carrega o caminho para a configuração do computador;
                caminhoBD = LeArquivoINI(pathprogramafiles & "\Config\ConfigBD.ini", "BD", "Caminho", pathprogramafiles & "\RalviTor.FDB")
                PreencherComboGrupos()
            Else
                '// Mensagem de erro
                MsgBox("O arquivo [ConfigBD.ini] não foi encontrado.", MsgBoxStyle.Information, "Aviso")
            End If

        End With

        Exit Sub
ErrorHandler:
        Resume Next
    End Sub

    Private Sub PreencherComboGrupos()
        'IMPORT DO PROC_RELAT DE RECEPTORES POR GRUPAMENTO

        Dim i As Integer
        With Me
            i = 0

            Dim sqlComand As FirebirdSql.Data.FirebirdClient.FbCommand
            Dim sqlLeitor As FirebirdSql.Data.FirebirdClient.FbDataReader = Nothing
            Dim FdbConect As FirebirdSql.Data.FirebirdClient.FbConnection

            ' MÓDULO DE CONECXÃO
            Dim ConecxaoComSeg As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            FdbConect = New FirebirdSql.Data.FirebirdClient.FbConnection(ConecxaoComSeg)
            Try
                FdbConect.Open()

                'leitura dos itens do ComboGrupos
                sqlComand = New FirebirdSql.Data.FirebirdClient.FbCommand("select * from GRUPOS ORDER BY GRUPO", FdbConect)
                sqlLeitor = sqlComand.ExecuteReader

                Do While sqlLeitor.Read

                    ' The second column of GRUPOS is the text shown in the combo.
                    .ComboGrupos.Items.Add(sqlLeitor.GetString(1))
                    grupos.Add(sqlLeitor.GetString(0))
                    Application.DoEvents()

                    i = i + 1

                Loop
            Catch ex As Exception
                ' A failed read is reported, and the combo keeps the groups read before it.
                AvisarFalhaBD("Não foi possível ler o Banco de Dados.", ex.Message)
            Finally
                If sqlLeitor IsNot Nothing Then sqlLeitor.Close()
                FdbConect.Close()
            End Try
        End With
    End Sub

    Private Sub ComboGrupos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboGrupos.SelectedIndexChanged
        'IMPORT DO PROC_RELAT DE RECEPTORES POR GRUPAMENTO

        Dim i As Integer
        Dim cont As Integer

        With Me

            i = 0

            ' The list is rebuilt on every selection, so checks from the previous group never
            ' carry over.
            .chkListID.Items.Clear()

            Dim grupo As String
            grupo = grupos.ElementAtOrDefault(.ComboGrupos.SelectedIndex)

            Dim sqlComand As FirebirdSql.Data.FirebirdClient.FbCommand
            Dim SqlComando As FirebirdSql.Data.FirebirdClient.FbCommand

            Dim FdbConect As FirebirdSql.Data.FirebirdClient.FbConnection

            Dim sqlLeitor As FirebirdSql.Data.FirebirdClient.FbDataReader
            Dim SqlLeitorP As FirebirdSql.Data.FirebirdClient.FbDataReader

            ' MÓDULO DE CONECXÃO
            Dim ConecxaoComSeg As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            FdbConect = New FirebirdSql.Data.FirebirdClient.FbConnection(ConecxaoComSeg)
            FdbConect.Open()

            ' The connection is closed even when a query fails.
            Try
                ' LISTA DE TODOS OS IDs
                sqlComand = New FirebirdSql.Data.FirebirdClient.FbCommand("select * from ASSINANTES ORDER BY ID_RECEPTOR", FdbConect)
                sqlLeitor = sqlComand.ExecuteReader

                SqlComando = New FirebirdSql.Data.FirebirdClient.FbCommand("select * from GRP_X_RCP ORDER BY GRUPO", FdbConect)
                ' Both readers stay open on the same connection until their loops finish.
                SqlLeitorP = SqlComando.ExecuteReader

                Try

                    Do While sqlLeitor.Read

                        ' The first column of ASSINANTES is taken as the receiver ID and is the text
                        ' matched and saved later.
                        .chkListID.Items.Add(sqlLeitor.GetString(0))
                        ' Items are appended in order, so i is always the index of the item just
                        ' added.
                        .chkListID.SetItemCheckState(i, CheckState.Unchecked)
                        Application.DoEvents()

                        i = i + 1

                    Loop

                Catch ex As Exception
                    ' A failed read is reported, and the list keeps the receivers read before it.
                    AvisarFalhaBD("Não foi possível ler o Banco de Dados.", ex.Message)
                End Try

                sqlLeitor.Close()

                i = 0

                Try

                    Do While SqlLeitorP.Read

                        ' Column 0 of GRP_X_RCP is taken as the group and column 1 as the receiver
                        ' ID. Both are compared as text.
                        If SqlLeitorP.GetString(0) = grupo Then

                            'procedimento para carregar os checkbox com os IDs cadastrados
                            cont = 0
                            ' Each membership row of the group scans the whole list, so the work
                            ' grows as rows times items.
                            Do While cont <= .chkListID.Items.Count - 1

                                If .chkListID.Items.Item(cont).ToString = SqlLeitorP.GetString(1) Then

                                    .chkListID.SetItemCheckState(cont, CheckState.Checked)
                                    Application.DoEvents()

                                    i = i + 1

                                End If

                                cont = cont + 1

                            Loop

                        End If

                    Loop

                Catch exc As Exception
                    AvisarFalhaBD("Não foi possível ler o Banco de Dados.", exc.Message)
                End Try

                SqlLeitorP.Close()
            Finally
                FdbConect.Close()
            End Try
        End With
    End Sub

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    Private Sub cmdEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditar.Click
        'EDITA OS ASSINANTES NO GRUPO

        With Me

            ' Starts edit mode unticked, so the box does not claim every receiver is checked.
            .chkMarcaTodosIds.Checked = False
            .chkMarcaTodosIds.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            .cmdEditar.Enabled = False
            .chkListID.Enabled = True

        End With
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        'CANCELA A EDIÇÃO DOS ASSINANTES NO GRUPO

        With Me

            .chkMarcaTodosIds.Checked = False
            .chkMarcaTodosIds.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False
            .cmdEditar.Enabled = True
            .chkListID.Enabled = False
            ' The chosen group's list is read again, so the edited checks give way to the stored
            ' ones.
            If .ComboGrupos.SelectedIndex <> -1 Then Call ComboGrupos_SelectedIndexChanged(sender, e)

        End With
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        'SALVA AS MODIFICAÇÕES DE ASSINANTES NO GRUPO

        Dim idReceptor As String
        Dim i As Integer
        Dim grupo As String

        With Me

            ' The buttons return to view mode before the writes, so Save cannot be clicked again
            ' while it runs.
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False
            .cmdEditar.Enabled = True
            .chkListID.Enabled = False

            i = 0

            ' With nothing selected the list is empty, so nothing is written.
            grupo = grupos.ElementAtOrDefault(.ComboGrupos.SelectedIndex)

            Dim sqlComand As FirebirdSql.Data.FirebirdClient.FbCommand
            Dim FdbConect As FirebirdSql.Data.FirebirdClient.FbConnection

            ' MÓDULO DE CONECXÃO
            Dim ConecxaoComSeg As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            FdbConect = New FirebirdSql.Data.FirebirdClient.FbConnection(ConecxaoComSeg)
            FdbConect.Open()

            Try

                Dim contador As Integer = 0
                Do While contador <= .chkListID.Items.Count - 1

                    idReceptor = .chkListID.Items.Item(contador).ToString 'captura o ID e realiza a operação

                    Dim sqlB As String

                    ' Every listed receiver is written, not just those that changed. Checked ones
                    ' are inserted and unchecked ones deleted. A receiver already in the group is
                    ' refused as a repeated key and skipped; any other failure ends the loop and
                    ' is reported.
                    If .chkListID.GetItemCheckState(contador) = CheckState.Checked Then

                        'CASO O ID ESTEJA CHECK O PROGRAMA REALIZA A INCLUSÃO DO MESMO
                        sqlB = "insert into GRP_X_RCP (GRUPO, ID_RECEPTOR) values (@GRUPO, @ID_RECEPTOR)"
                        sqlComand = New FirebirdSql.Data.FirebirdClient.FbCommand(sqlB, FdbConect)
                        sqlComand.Parameters.AddWithValue("@GRUPO", grupo)
                        sqlComand.Parameters.AddWithValue("@ID_RECEPTOR", idReceptor)

                        Try
                            'inclusão do ID no grupo
                            sqlComand.ExecuteNonQuery()


                        Catch exF As FirebirdSql.Data.FirebirdClient.FbException
                            If exF.ErrorCode <> 335544665 Then Throw
                        End Try

                    Else

                        'CASO O ID NÃO ESTEJA CHECK O PROGRAMA REALIZA O DELETE DO MESMO
                        sqlB = "delete from GRP_X_RCP where ID_RECEPTOR = @ID_RECEPTOR and GRUPO = @GRUPO"
                        sqlComand = New FirebirdSql.Data.FirebirdClient.FbCommand(sqlB, FdbConect)
                        sqlComand.Parameters.AddWithValue("@ID_RECEPTOR", idReceptor)
                        sqlComand.Parameters.AddWithValue("@GRUPO", grupo)

                        Try
                            'EXCLUSÃO DO ID NO GRUPO

                            sqlComand.ExecuteNonQuery()

                        Catch exFi As FirebirdSql.Data.FirebirdClient.FbException
                            Throw
                        End Try

                    End If

                    contador = contador + 1

                Loop

            Catch ex As Exception
                AvisarFalhaBD("Os dados não foram salvos.", ex.Message)
            End Try

            FdbConect.Close()

            .chkMarcaTodosIds.Checked = False
            .chkMarcaTodosIds.Enabled = False

        End With
    End Sub

    Private Sub chkMarcaTodosIds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMarcaTodosIds.Click

        Dim i As Integer

        With Me

            ' Checked already holds the new state when Click fires. Setting Checked in code does
            ' not raise Click, so the resets elsewhere leave the list checks as they are.
            If .chkMarcaTodosIds.Checked = True Then

                i = 0

                Do While i <= .chkListID.Items.Count - 1

                    .chkListID.SetItemChecked(i, True)

                    i = i + 1

                Loop
            Else

                i = 0

                Do While i <= .chkListID.Items.Count - 1

                    .chkListID.SetItemChecked(i, False)

                    i = i + 1

                Loop
            End If
        End With
    End Sub
End Class
