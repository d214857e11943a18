' Lists the rows of the GRUPOS table in a grid and lets the user browse, add, change and delete
' groups, keeping the GRP_X_RCP rows that carry a group's number in step. On load the database
' path is read from an INI file into caminhoBD, and each database routine builds its own Firebird
' connection from it. The grid's current row is the shared state: the two text boxes mirror it,
' and the update and delete routines take the old number from it, so the grid may be reloaded only
' after they have run. Editar and Adicionar set pressedButton, which Salvar reads to choose
' between an update and an insert.
Imports FirebirdSql.Data.FirebirdClient

Public Class frmGrupos

    ''' <summary>
    ''' Database file path read at load. It stays Nothing when the INI file is missing, and
    ''' concatenating Nothing then gives an empty Database entry in each connection string.
    ''' </summary>
    Private caminhoBD As String
    ''' <summary>
    ''' Edit mode set by Editar ("EDITAR") or Adicionar ("ADICIONAR"). cmdSalvar_Click matches these
    ''' exact strings, and with any other value Salvar does nothing.
    ''' </summary>
    Private pressedButton As String

    ''' <summary>
    ''' Re-enables the MDI toolbar when focus leaves this form or it closes.
    ''' </summary>
    Private Sub frmGrupos_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub

    Private Sub frmGrupos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call LerArquivoConfigGrupos()

    End Sub

    Private Sub cmdFechar_Click(sender As Object, e As EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    Private Sub LerArquivoConfigGrupos()

        ' Errors jump to ErrorHandler, whose Resume Next returns to the statement after the
        ' failing one, so the routine runs to its end whatever fails.
        On Error GoTo ErrorHandler

        With Me
            If IO.File.Exists("C:\Config\ConfigBD.ini") Then
                ' Reads the Caminho key of section BD. The path must be set before the grid is
                ' filled, because PreencherGridGrupos builds its connection from it.
                Me.caminhoBD = LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", "C:\RalviTor\Ralvitor.FDB")
                PreencherGridGrupos()
                .DataGrid.Focus()
                ' With an empty grid, Rows(0) throws and Resume Next skips on, so the current cell
                ' and both text boxes stay unset while the routine still finishes.
                .DataGrid.CurrentCell = Me.DataGrid.Rows(0).Cells(0)
                .txtNumero.Text = .DataGrid.Item(0, 0).Value
                .txtNome.Text = .DataGrid.Item(1, 0).Value

            Else
                MsgBox("O arquivo [ConfigBD.ini] não foi encontrado.", MsgBoxStyle.Information, "Aviso")
            End If
        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub


    Private Sub txtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumero.KeyPress

        ' Only letters are rejected; digits, spaces, punctuation and the minus sign get through,
        ' and a lone "-" is later read by UpdateGrupos as no number at all.
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub PreencherGridGrupos()

        With Me
            Dim nCodigo, sDescricao As String
            Dim i As Integer = 0
            ' Clearing first makes each call a full reload, so repeated calls after saves and
            ' removals do not pile up duplicate rows.
            .DataGrid.Rows.Clear()

            Dim stringdeconexao As String
            ' The same connection string is built in each of the six database routines, so a
            ' change to user, host, port or dialect has to be made in all of them.
            stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
            "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
            ' Each routine opens its own connection from caminhoBD and closes it before returning,
            ' here even after a failure.
            Dim conexao As New FbConnection(stringdeconexao)
            Dim DR As FbDataReader = Nothing
            Try
                conexao.Open()

                ' The loop takes column 0 as the number and column 1 as the description by
                ' position, so the grid's two columns follow the table's column order; ORDER BY
                ' GRUPO fixes the row order.
                Dim cmd As New FbCommand("select * from GRUPOS ORDER BY GRUPO", conexao)

                DR = cmd.ExecuteReader

                While DR.Read

                    ' Rows whose first column is an empty string are skipped and do not advance i,
                    ' so the grid's indexes stay contiguous.
                    If DR.GetString(0) <> "" Then

                        nCodigo = DR.GetString(0)
                        sDescricao = DR.GetString(1)

                        ' Inserting at i, which equals the number of rows added so far, appends
                        ' the rows in query order.
                        .DataGrid.Rows.Insert(i, nCodigo, sDescricao)
                        ' DoEvents lets the form repaint while rows are read, but it also lets
                        ' other queued events run in the middle of the load.
                        Application.DoEvents()
                        i = i + 1

                    End If

                    Application.DoEvents()
                End While
            Catch ex As Exception
                ' A failed read is reported, and the grid keeps the rows read before it.
                AvisarFalhaBD("Não foi possível ler o Banco de Dados.", ex.Message)
            Finally
                If DR IsNot Nothing Then DR.Close()
                conexao.Close()
            End Try
        End With

    End Sub

    Private Sub DataGrid_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyUp

        On Error GoTo ErrorHandler

        Dim curRow As Integer
        Dim totalRows As Integer

        With Me

            ' KeyUp fires after the arrow keys have already moved the current row, so the text
            ' boxes follow keyboard navigation.
            totalRows = .DataGrid.Rows.Count

            curRow = .DataGrid.CurrentRow.Index

            .txtNumero.Text = .DataGrid.Item(0, curRow).Value
            .txtNome.Text = .DataGrid.Item(1, curRow).Value

            ' The buttons are switched on only away from the first row; on row 0 they keep
            ' whatever state they had.
            If curRow < totalRows And curRow > 0 Then

                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

            End If

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    Private Sub DataGrid_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGrid.MouseUp

        On Error GoTo ErrorHandler

        Dim curRow As Integer
        Dim totalRows As Integer

        With Me

            ' Mirrors DataGrid_KeyUp for mouse clicks, so the text boxes follow a clicked row.
            totalRows = .DataGrid.Rows.Count

            curRow = .DataGrid.CurrentRow.Index
            .txtNumero.Text = .DataGrid.Item(0, curRow).Value
            .txtNome.Text = .DataGrid.Item(1, curRow).Value

            If curRow < totalRows And curRow > 0 Then

                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

            End If

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    ''' <summary>
    ''' True once the GRUPOS row is updated; only then do the group's members follow its number.
    ''' </summary>
    Private Function UpdateGrupos() As Boolean

        Dim stringdeconexao As String
        stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
        "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
        Dim conexao As New FbConnection(stringdeconexao)
        ' The connection opens outside the Try, so a failure to connect is not caught here and
        ' propagates to cmdSalvar_Click.
        conexao.Open()

        With Me
            Dim nome As String
            Dim numero As String
            Dim ant As String
            Dim vazio As String = "-"
            Dim salvo As Boolean
            Try

                ' Nothing is written unless the current row is also selected; otherwise salvo
                ' stays False and no member is moved.
                If .DataGrid.Rows(.DataGrid.CurrentRow.Index).Selected Then

                    ant = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value
                    numero = .txtNumero.Text
                    nome = .txtNome.Text

                    Application.DoEvents()

                    ' A blank or "-" number falls back to the old one, so only DESCRICAO changes.
                    ' For example, with ant "7" and an empty box, numero becomes "7" and the box
                    ' shows 7 again.
                    If Trim(numero) = "-" Or numero = "" Then
                        numero = ant
                        txtNumero.Text = ant
                    Else
                        numero = txtNumero.Text
                    End If

                    ' A blank name is stored as "-", and the text box shows the same.
                    If Trim(nome) = "-" Or nome = "" Then
                        nome = "-"
                        txtNome.Text = vazio
                    Else
                        nome = txtNome.Text
                    End If

                    ' Matching on the old number @ant lets the same statement change the key
                    ' itself. With ant "7" and numero "9", the row moves from 7 to 9.
                    Dim cmd As New FbCommand("update GRUPOS set GRUPO = @numero, DESCRICAO = @nome where GRUPO = @ant", conexao)
                    cmd.Parameters.AddWithValue("@numero", numero)
                    cmd.Parameters.AddWithValue("@nome", nome)
                    cmd.Parameters.AddWithValue("@ant", ant)

                    Try
                        cmd.ExecuteNonQuery()
                        salvo = True
                    Catch ex As Exception
                        ' A failed update is reported, and the reload then shows whatever is still
                        ' stored.
                        AvisarFalhaBD("O Grupo não foi salvo.", ex.Message)
                    End Try
                    Application.DoEvents()

                End If

            Catch ex As Exception
                ' Any other error, such as there being no current row, ends the attempt without a
                ' message, and salvo stays False.
                ex.Message.ToString()
            End Try
            conexao.Close()
            Return salvo
        End With

    End Function

    ''' <summary>
    ''' Moves the GRP_X_RCP rows from the old group number to the new one. cmdSalvar_Click calls it
    ''' only after UpdateGrupos returns True.
    ''' </summary>
    Private Sub UpdateGRPRCP()

        Dim stringdeconexao As String
        stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
        "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
        Dim conexao As New FbConnection(stringdeconexao)
        conexao.Open()

        With Me
            Dim numero As String
            Dim ant As String
            Dim vazio As String = "'-'"
            Try

                If .DataGrid.Rows(.DataGrid.CurrentRow.Index).Selected Then

                    ant = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value
                    numero = .txtNumero.Text

                    Application.DoEvents()

                    ' This has to match the fallback rule in UpdateGrupos exactly; a different
                    ' rule would leave members pointing at a number GRUPOS no longer has.
                    If Trim(numero) = "-" Or numero = "" Then
                        numero = ant
                        txtNumero.Text = ant
                    Else
                        numero = txtNumero.Text
                    End If

                    Dim cmd As New FbCommand("update GRP_X_RCP set GRUPO = @numero where GRUPO = @ant", conexao)
                    cmd.Parameters.AddWithValue("@numero", numero)
                    cmd.Parameters.AddWithValue("@ant", ant)

                    Try
                        ' A failed update here gives no message, and GRUPOS already holds the new
                        ' number by then.
                        cmd.ExecuteNonQuery()
                    Catch ex As FbException
                        ex.Message.ToString()
                    End Try
                    Application.DoEvents()

                End If

            Catch ex As Exception
                ex.Message.ToString()
            End Try
            conexao.Close()
        End With

    End Sub

    Private Sub cmdEditar_Click(sender As Object, e As EventArgs) Handles cmdEditar.Click

        With Me

            ' Salvar dispatches on this mode string. Locking the navigation buttons keeps them
            ' from moving the current row, from which the update reads the old number.
            pressedButton = "EDITAR"
            .txtNumero.Enabled = True
            .txtNome.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            .cmdEditar.Enabled = False
            .cmdRemover.Enabled = False
            .cmdAdicionar.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = False
            .cmdInicio.Enabled = False
            .cmdFim.Enabled = False

        End With

    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click

        With Me
            Select Case pressedButton
                ' Case Is = compares against the exact mode strings set by Editar and Adicionar.
                Case Is = "EDITAR"

                    .txtNumero.Enabled = False
                    .txtNome.Enabled = False
                    .cmdSalvar.Enabled = False
                    .cmdCancelar.Enabled = False
                    ' Both updates read the old number from the grid's current row, so the grid
                    ' reload must come after both; reloading earlier would hand them the refreshed
                    ' row instead of the group being renamed. The members move only once the
                    ' group itself is saved, so a number already in use leaves both as they were.
                    If UpdateGrupos() Then UpdateGRPRCP()
                    PreencherGridGrupos()
                    .cmdEditar.Enabled = True
                    .cmdRemover.Enabled = True
                    .cmdAdicionar.Enabled = True
                    .cmdAnterior.Enabled = True
                    .cmdProximo.Enabled = True
                    .cmdInicio.Enabled = True
                    .cmdFim.Enabled = True
                    ' The refill made the first row current, so the fields show it too.
                    Call cmdInicio_Click(sender, e)

                Case Is = "ADICIONAR"

                    .txtNumero.Enabled = False
                    .txtNome.Enabled = False
                    .cmdSalvar.Enabled = False
                    .cmdCancelar.Enabled = False
                    ' AdicionarGrupos validates the text boxes and inserts from them; afterwards
                    ' the form shows the first row, not the new group.
                    AdicionarGrupos()
                    PreencherGridGrupos()
                    .cmdEditar.Enabled = True
                    .cmdRemover.Enabled = True
                    .cmdAdicionar.Enabled = True
                    .cmdAnterior.Enabled = True
                    .cmdProximo.Enabled = True
                    .cmdInicio.Enabled = True
                    .cmdFim.Enabled = True
                    Call cmdInicio_Click(sender, e)

            End Select


        End With

    End Sub

    Private Sub cmdAdicionar_Click(sender As Object, e As EventArgs) Handles cmdAdicionar.Click

        With Me

            ' Clearing the boxes lets the empty-field checks in AdicionarGrupos catch a field left
            ' unfilled.
            .txtNumero.Text = ""
            .txtNome.Text = ""
            pressedButton = "ADICIONAR"
            .txtNumero.Enabled = True
            .txtNome.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            .cmdEditar.Enabled = False
            .cmdRemover.Enabled = False
            .cmdAdicionar.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = False
            .cmdInicio.Enabled = False
            .cmdFim.Enabled = False
            .txtNumero.Focus()

        End With

    End Sub

    Private Sub cmdRemover_Click(sender As Object, e As EventArgs) Handles cmdRemover.Click

        With Me

            ' Any answer other than Yes leaves the data and the controls unchanged.
            If MsgBox("Deseja realmente excluir o programa?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Remover") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            .txtNumero.Enabled = False
            .txtNome.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False
            .cmdAdicionar.Enabled = False
            .cmdRemover.Enabled = False
            ' Both removals read the number from the grid's current row, so the reload must follow
            ' both. The GRP_X_RCP rows go first, then the group itself.
            RemoverGRPRCP()
            RemoverGrupo()
            PreencherGridGrupos()
            .cmdEditar.Enabled = True
            .cmdRemover.Enabled = True
            .cmdAdicionar.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = True
            .cmdInicio.Enabled = True
            .cmdFim.Enabled = True
            .cmdAdicionar.Enabled = True
            .cmdRemover.Enabled = True
            Call cmdInicio_Click(sender, e)

        End With

    End Sub

    Private Sub AdicionarGrupos()

        Dim stringdeconexao As String
        stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
        "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
        Dim conexao As New FbConnection(stringdeconexao)
        conexao.Open()

        With Me

            Dim numero, nome As String
            Dim vazio As Object = "'-'"

            ' Numero is checked before Nome, so when both are empty only the Numero message
            ' appears. Text made only of spaces passes, because no Trim is applied.
            If .txtNumero.Text <> "" And .txtNome.Text <> "" Then

                numero = txtNumero.Text
                nome = .txtNome.Text

                Dim cmd1 As New FbCommand("insert into GRUPOS (GRUPO, DESCRICAO) values (@numero, @nome)", conexao)
                cmd1.Parameters.AddWithValue("@numero", numero)
                cmd1.Parameters.AddWithValue("@nome", nome)

                Try
                    cmd1.ExecuteNonQuery()
                Catch ex As FbException
                    ' A repeated number gets its own message; any other insert failure is reported
                    ' with the database's message.
                    If ex.ErrorCode = 335544665 Then
                        MsgBox("O número do Grupo já está cadastrado no Banco de Dados. Por favor digite outro.", MsgBoxStyle.Information, "Info")
                    Else
                        AvisarFalhaBD("O Grupo não foi salvo.", ex.Message)
                    End If
                Catch ex As Exception
                    ' A number that is not a whole number, such as "1-2", fails before the database.
                    AvisarFalhaBD("O Grupo não foi salvo.", ex.Message)
                End Try
                Application.DoEvents()

            Else
                If .txtNumero.Text = "" Then
                    MsgBox("Favor preencher o campo [Numero].", MsgBoxStyle.Exclamation, "Missing Information")
                    ' Each early exit closes the connection itself, since the Close at the end of
                    ' the method is skipped.
                    conexao.Close()
                    Exit Sub
                Else
                    If .txtNome.Text = "" Then
                        MsgBox("Favor preencher o campo [Nome].", MsgBoxStyle.Exclamation, "Missing Information")
                        conexao.Close()
                        Exit Sub
                    End If
                End If
            End If

        End With

        conexao.Close()

    End Sub

    Private Sub RemoverGrupo()

        Dim stringdeconexao As String
        stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
        "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
        Dim conexao As New FbConnection(stringdeconexao)
        conexao.Open()

        With Me

            Dim del As String

            Try
                ' As with the update, the delete runs only if the current row is selected. With an
                ' empty grid, CurrentRow is Nothing and the outer Catch shows the no-groups
                ' message.
                If .DataGrid.Rows(.DataGrid.CurrentRow.Index).Selected Then

                    del = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value

                    Dim cmd As New FbCommand("delete from GRUPOS where GRUPO = @del", conexao)
                    cmd.Parameters.AddWithValue("@del", del)

                    Try
                        ' A failed delete produces no message; the reload that follows shows
                        ' whether the row is gone.
                        cmd.ExecuteNonQuery()
                    Catch ex As FbException
                        ex.Message.ToString()
                    End Try

                    Application.DoEvents()

                End If

            Catch ex As Exception
                MsgBox("Não há Grupos para remover.", MsgBoxStyle.Information, "Info")
            End Try

            conexao.Close()
        End With


    End Sub

    ''' <summary>
    ''' Deletes the GRP_X_RCP rows for the group in the grid's current row. It runs before
    ''' RemoverGrupo, so both take the same number from the grid before it is reloaded.
    ''' </summary>
    Private Sub RemoverGRPRCP()

        Dim stringdeconexao As String
        stringdeconexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";" + _
        "Database=" & Me.caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
        Dim conexao As New FbConnection(stringdeconexao)
        conexao.Open()

        With Me

            Dim del As String

            Try
                If .DataGrid.Rows(.DataGrid.CurrentRow.Index).Selected Then

                    del = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value

                    Dim cmd As New FbCommand("delete from GRP_X_RCP where GRUPO = @del", conexao)
                    cmd.Parameters.AddWithValue("@del", del)

                    Try
                        cmd.ExecuteNonQuery()
                    Catch ex As FbException
                        ex.Message.ToString()
                    End Try

                    Application.DoEvents()

                End If

            Catch ex As Exception
                MsgBox("Não há Grupos para remover.", MsgBoxStyle.Information, "Info")
            End Try

            conexao.Close()
        End With


    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click

        With Me

            ' Only the controls are reset. pressedButton and the text boxes keep their values, and
            ' the edited text stays on screen until navigation or a row choice refills it.
            .txtNumero.Enabled = False
            .txtNome.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False
            .cmdEditar.Enabled = True
            .cmdRemover.Enabled = True
            .cmdAdicionar.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = True
            .cmdInicio.Enabled = True
            .cmdFim.Enabled = True

        End With

    End Sub

    Private Sub cmdProximo_Click(sender As Object, e As EventArgs) Handles cmdProximo.Click

        On Error GoTo ErrorHandler

        Dim curRow As Integer
        Dim totalRows As Integer

        With Me
            ' Here totalRows is the last row's index. With 5 rows, index 4 fails the test and
            ' turns off Próximo and Fim.
            totalRows = .DataGrid.Rows.Count - 1
            curRow = .DataGrid.CurrentRow.Index

            If curRow < totalRows Then

                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                ' Setting CurrentCell moves the selection, and CurrentRow is read again so the
                ' boxes show the new row.
                .DataGrid.CurrentCell = Me.DataGrid.Rows(curRow + 1).Cells(0)

                curRow = .DataGrid.CurrentRow.Index

                .txtNumero.Text = .DataGrid.Item(0, curRow).Value
                .txtNome.Text = .DataGrid.Item(1, curRow).Value

            Else
                .cmdProximo.Enabled = False
                .cmdFim.Enabled = False
            End If

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    Private Sub cmdAnterior_Click(sender As Object, e As EventArgs) Handles cmdAnterior.Click

        On Error GoTo ErrorHandler

        Dim curRow As Integer

        With Me

            curRow = .DataGrid.CurrentRow.Index

            ' At row 0 there is no earlier row, so Anterior and Início are turned off instead.
            If curRow > 0 Then
                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                .DataGrid.CurrentCell = Me.DataGrid.Rows(curRow - 1).Cells(0)

                curRow = .DataGrid.CurrentRow.Index

                .txtNumero.Text = .DataGrid.Item(0, curRow).Value
                .txtNome.Text = .DataGrid.Item(1, curRow).Value

            Else
                .cmdAnterior.Enabled = False
                .cmdInicio.Enabled = False
            End If

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    Private Sub cmdInicio_Click(sender As Object, e As EventArgs) Handles cmdInicio.Click

        On Error GoTo ErrorHandler

        Dim primeiro As Integer

        With Me
            ' The buttons are set before the move. With an empty grid, Rows(0) throws and Resume
            ' Next skips on, yet the buttons still end in the first-row state. The other handlers
            ' also call this routine after a reload.
            .cmdInicio.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = True
            .cmdFim.Enabled = True

            primeiro = 0

            .DataGrid.CurrentCell = Me.DataGrid.Rows(primeiro).Cells(0)

            .txtNumero.Text = .DataGrid.Item(0, primeiro).Value
            .txtNome.Text = .DataGrid.Item(1, primeiro).Value

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    Private Sub cmdFim_Click(sender As Object, e As EventArgs) Handles cmdFim.Click

        On Error GoTo ErrorHandler

        Dim ultimo As Integer

        With Me
            .cmdInicio.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = False
            .cmdFim.Enabled = False

            ' Count - 1 is the last index. On an empty grid it is -1, Rows(-1) throws, and Resume
            ' Next skips both the move and the text box updates.
            ultimo = .DataGrid.Rows.Count - 1

            .DataGrid.CurrentCell = Me.DataGrid.Rows(ultimo).Cells(0)

            .txtNumero.Text = .DataGrid.Item(0, ultimo).Value
            .txtNome.Text = .DataGrid.Item(1, ultimo).Value

        End With

        Exit Sub

ErrorHandler:
        Resume Next

    End Sub

    Private Sub txtNumero_TextChanged(sender As Object, e As EventArgs) Handles txtNumero.TextChanged

    End Sub
End Class
