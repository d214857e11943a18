Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Form for browsing and editing subscribers. The grid is the working copy of the ASSINANTES table.
''' The text boxes always mirror one grid row, and every handler copies grid columns 0 to 15 into
''' the same sixteen fields.
''' </summary>
Public Class frmAssinantes

    ''' <summary>
    ''' caminhoBD is set only by LerArquivoConfigAssinantes. Every connection string below is built
    ''' from it, so it must be filled before any query runs.
    ''' </summary>
    Dim caminhoBD, pressedButton As String

    ''' <summary>
    ''' Handles the form's Leave and FormClosed events and gives MDIform.ToolStripMDIForm back its
    ''' Enabled state.
    ''' </summary>
    Private Sub frmAssinantes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave, MyBase.FormClosed
        'Retorna a janela principal abilitada
        MDIform.ToolStripMDIForm.Enabled = True

    End Sub

    ''' <summary>
    ''' The grid is loaded and the first record is shown as soon as the form loads. Nothing is read
    ''' from the database before this.
    ''' </summary>
    Private Sub frmAssinantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'verifica o banco de dados que estará sendo utilizado
        LerArquivoConfigAssinantes()
    End Sub

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        'Fecha a janela
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the database path from C:\Config\ConfigBD.ini (section BD, key Caminho), loads the
    ''' grid and shows row 0 in the fields. If the ini file is missing, only a message is shown and
    ''' the grid stays empty.
    ''' </summary>
    Private Sub LerArquivoConfigAssinantes()
        'verifica o local onde se econtra o banco de dados
        On Error GoTo ErrorHandler
        ' Any runtime error from here to Exit Sub resumes at the next statement. With an empty
        ' grid, each Rows(0) and Item(x, 0) access fails on its own, and the fields simply keep
        ' their previous text.
        With Me
            'faz a validação da existência do arquivo e se não existir exibe a mensagem
            If System.IO.File.Exists("C:\Config\ConfigBD.ini") = True Then
                'SE O ARQUIVO FOR ENCONTRADO
                'Pega o caminho do arquivo
                caminhoBD = LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", "C:\RalviTor\Ralvitor.FDB")
                'Limpa a DataGrid
                Call PreencherGridAssinantes()
                'Foca no Grid
                .DataGrid.Focus()
                'Define a célula atual de posição - PRIMEIRA CÉLULA
                .DataGrid.CurrentCell = .DataGrid.Rows(0).Cells(0)


                'Atribui aos Campos
                .txtID.Text = .DataGrid.Item(0, 0).Value
                ' DataGrid.Item takes the column first and the row second. Column order is fixed
                ' by the designer: ID, Nome, F/J, RG, CPF/CNPJ, Endereço, Nº, Complemento, Bairro,
                ' Cidade, Estado, CEP, Telefone, Fax, Celular, Observações.
                .txtNome.Text = .DataGrid.Item(1, 0).Value
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, 0).Value)
                .txtRG.Text = .DataGrid.Item(3, 0).Value
                .txtCPFCNPJ.Text = .DataGrid.Item(4, 0).Value
                .txtEndereco.Text = .DataGrid.Item(5, 0).Value
                .txtNumero.Text = .DataGrid.Item(6, 0).Value
                .txtComplemento.Text = .DataGrid.Item(7, 0).Value
                .txtBairro.Text = .DataGrid.Item(8, 0).Value
                .txtCidade.Text = .DataGrid.Item(9, 0).Value

                ' "??" in the Estado column is treated as "no state" and is shown as an empty
                ' choice. Any other value is matched against the 27 two-letter items of cmbEstado.
                If (.DataGrid.Item(10, 0).Value) <> "??" Then
                    'Atribui ao ComboBox, pegando o seu indexador
                    .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, 0).Value)
                Else            'Atribui um valor zero ao ComboBox se estiver "??"
                    .cmbEstado.Text = ""
                End If

                .txtCEP.Text = .DataGrid.Item(11, 0).Value
                .txtTelefone.Text = .DataGrid.Item(12, 0).Value
                .txtFax.Text = .DataGrid.Item(13, 0).Value
                .txtCelular.Text = .DataGrid.Item(14, 0).Value
                .txtObservacoes.Text = .DataGrid.Item(15, 0).Value
            Else
                'SE O ARQUIVO NÃO FOR ENCONTRADO
                Call MsgBox("O arquivo [ConfigBD.ini] não foi encontrado.", MsgBoxStyle.Information, "Aviso")
            End If


        End With
        ' Keeps the normal path from falling into the handler below.
        Exit Sub
ErrorHandler:
        ' Skips the failing statement and carries on. Errors from PreencherGridAssinantes land
        ' here too and continue after the call.
        Resume Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from ASSINANTES, ordered by ID_RECEPTOR. The grid is cleared first, so the
    ''' current row and any selection are lost on every call.
    ''' </summary>
    Private Sub PreencherGridAssinantes()
        'Preenche a DataGrid com as informações do Banco de Dados

        Dim nome As String
        Dim Rg As String
        Dim cpf As String
        Dim Endereco As String
        Dim Numero As String
        Dim Complemento As String
        Dim Bairro As String
        Dim Cidade As String
        Dim Estado As String
        Dim cep As String
        Dim Telefone As String
        Dim Fax As String
        Dim Celular As String
        Dim Observacoes As String
        Dim linhaSQL As String
        Dim myConnection As FbConnection
        Dim mySqlCommand As FbCommand
        Dim myReader As FbDataReader = Nothing
        Dim ID As String
        Dim PFPJ As String

        Dim i As Integer
        With Me

            ' i is the insert position. Incrementing it after each insert appends rows in query
            ' order.
            i = 0

            'LIMPA A LISTAGEM DO GRID
            .DataGrid.Rows.Clear()
            'monta uma string com as configurações de acordo com o caminho do bd informado
            linhaSQL = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
            'cria uma nova conexão
            myConnection = New FbConnection(linhaSQL)

            Try
                ' The connection is opened per call and closed at the end, even after a failure. No
                ' connection is kept between calls.
                myConnection.Open()
                ' "select *" means every GetString index below depends on the physical column order
                ' of ASSINANTES. Adding or reordering table columns shifts them.
                mySqlCommand = New FbCommand("select * from ASSINANTES ORDER BY ID_RECEPTOR", myConnection)

                myReader = mySqlCommand.ExecuteReader()
                While myReader.Read()
                    'verifica se existe alguma linha com ID = 0 e ignora estas linhas
                    If myReader.GetString(0) <> "" And myReader.GetString(0) <> "0" Then
                        ' Only rows whose first column is neither empty nor "0" get this far. Rows
                        ' with ID 0 never appear in the grid.
                        ID = myReader.GetString(0)
                        nome = myReader.GetString(1)
                        ' Reader column 20 goes to grid column 2 (F/J). The reader index and the
                        ' grid position differ for this field.
                        PFPJ = myReader.GetString(20)
                        Rg = myReader.GetString(2)
                        cpf = myReader.GetString(3)
                        ' Reader columns 4 and 5 are not shown. Address fields start at reader
                        ' column 6.
                        Endereco = myReader.GetString(6)
                        Numero = myReader.GetString(7)
                        Complemento = myReader.GetString(8)
                        Bairro = myReader.GetString(9)
                        Cidade = myReader.GetString(10)
                        Estado = myReader.GetString(11)
                        cep = myReader.GetString(12)
                        Telefone = myReader.GetString(13)
                        Fax = myReader.GetString(14)
                        Celular = myReader.GetString(15)
                        ' Reader columns 16 to 18 are skipped. Observações is reader column 19 and
                        ' grid column 15.
                        Observacoes = myReader.GetString(19)

                        'EXIBE EM GRAFICAMENTE COM OS DADOS DO BANCO
                        .DataGrid.Rows.Insert(i, ID, nome, PFPJ, Rg, cpf, Endereco, Numero, Complemento, Bairro, Cidade, Estado, cep, Telefone, Fax, Celular, Observacoes)
                        ' Lets the window repaint during a long load. Clicks and key presses can
                        ' also be processed while the grid is only partly filled.
                        Application.DoEvents()
                        i += 1
                    End If
                    Application.DoEvents()
                End While
            Catch ex As Exception
                ' A failed read is reported, and the grid keeps the rows read before it.
                AvisarFalhaBD("Não foi possível ler o Banco de Dados.", ex.Message)
            Finally
                If myReader IsNot Nothing Then myReader.Close()
                myConnection.Close()
            End Try

        End With

    End Sub

    ''' <summary>
    ''' Left empty on purpose. Row syncing is done in KeyUp, after the grid has moved its current
    ''' row.
    ''' </summary>
    Private Sub DataGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGrid.KeyPress
        'Evento foi ignorado porque no evento KeyUp gerava um erro quando a seta
        'era pressionada, além de ficar lento e travar (atualização DEMORADA)
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields after an arrow key moves the grid selection. KeyUp
    ''' runs after the grid has already changed CurrentRow, so the index read here is the new row.
    ''' </summary>
    Private Sub DataGrid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyUp
        'Evento que detecta as teclas de seta do mouse
        'pressionadas entre células para que os textboxes
        'sejam atualizados
        On Error GoTo ErrorHandler
        Dim linha, RowCount As Integer
        With Me
            ' RowCount is used only by the button check at the end.
            RowCount = .DataGrid.Rows.Count

            'Consulta o número da linha +/-
            linha = .DataGrid.CurrentRow.Index
            'Exibe as strings da grade igualmente aos Campos
            .txtID.Text = .DataGrid.Item(0, linha).Value
            .txtNome.Text = .DataGrid.Item(1, linha).Value
            'Atribui ao ComboBox, pegando o seu indexador
            .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
            .txtRG.Text = .DataGrid.Item(3, linha).Value
            .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
            .txtEndereco.Text = .DataGrid.Item(5, linha).Value
            .txtNumero.Text = .DataGrid.Item(6, linha).Value
            .txtComplemento.Text = .DataGrid.Item(7, linha).Value
            .txtBairro.Text = .DataGrid.Item(8, linha).Value
            .txtCidade.Text = .DataGrid.Item(9, linha).Value

            ' Same "??" to empty-state rule as on load.
            If (.DataGrid.Item(10, linha).Value <> "??") Then
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
            Else            'Atribui um valor zero ao ComboBox se estiver "??"
                .cmbEstado.Text = ""
            End If

            .txtCEP.Text = .DataGrid.Item(11, linha).Value
            .txtTelefone.Text = .DataGrid.Item(12, linha).Value
            .txtFax.Text = .DataGrid.Item(13, linha).Value
            .txtCelular.Text = .DataGrid.Item(14, linha).Value
            .txtObservacoes.Text = .DataGrid.Item(15, linha).Value

            'Abilita os botões quando se pode navegar no BD
            If (linha < RowCount) And (linha > 0) Then
                ' Runs only when linha > 0. On row 0 the navigation buttons keep whatever state
                ' they had. linha < RowCount holds for every valid row index.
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
    ''' Same row-to-field copy as KeyUp, triggered after a mouse click has changed the current row.
    ''' </summary>
    Private Sub DataGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid.MouseUp
        'Atribui os dados de acordo com o da célula selecionada
        On Error GoTo ErrorHandler
        Dim linha, RowCount As Integer
        With Me
            RowCount = .DataGrid.Rows.Count
            'Consulta o número da linha 
            linha = .DataGrid.CurrentRow.Index
            'Exibe as strings da grade igualmente aos Campos
            .txtID.Text = .DataGrid.Item(0, linha).Value
            .txtNome.Text = .DataGrid.Item(1, linha).Value
            'Atribui ao ComboBox, pegando o seu indexador
            .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
            .txtRG.Text = .DataGrid.Item(3, linha).Value
            .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
            .txtEndereco.Text = .DataGrid.Item(5, linha).Value
            .txtNumero.Text = .DataGrid.Item(6, linha).Value
            .txtComplemento.Text = .DataGrid.Item(7, linha).Value
            .txtBairro.Text = .DataGrid.Item(8, linha).Value
            .txtCidade.Text = .DataGrid.Item(9, linha).Value

            If (.DataGrid.Item(10, linha).Value <> "??") Then
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
            Else            'Atribui um valor zero ao ComboBox se estiver "??"
                .cmbEstado.Text = ""
            End If

            .txtCEP.Text = .DataGrid.Item(11, linha).Value
            .txtTelefone.Text = .DataGrid.Item(12, linha).Value
            .txtFax.Text = .DataGrid.Item(13, linha).Value
            .txtCelular.Text = .DataGrid.Item(14, linha).Value
            .txtObservacoes.Text = .DataGrid.Item(15, linha).Value

            'Abilita os botões de navegação no DGB
            If (linha < RowCount) And (linha > 0) Then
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
    ''' Locks the inputs, writes the current row, then reloads the grid. The update must run before
    ''' the reload, because UpdateAssinantes reads the ID and the fallback values from the
    ''' still-current grid row.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        'atualiza os dados do registro do banco
        With Me
            .txtNome.Enabled = False
            .cmbFISJUR.Enabled = False
            .txtRG.Enabled = False
            .txtCPFCNPJ.Enabled = False
            .txtEndereco.Enabled = False
            .txtNumero.Enabled = False
            .txtComplemento.Enabled = False
            .txtBairro.Enabled = False
            .txtCidade.Enabled = False
            .cmbEstado.Enabled = False
            .txtCEP.Enabled = False
            .txtTelefone.Enabled = False
            .txtFax.Enabled = False
            .txtCelular.Enabled = False
            .txtObservacoes.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False

            'Atualiza o Registro no Grid
            Call UpdateAssinantes()

            'Reprocessa o Grid
            Call PreencherGridAssinantes()

            ' The buttons are re-enabled whether the update succeeded or not. The reload made
            ' the first row current, so the fields show it, as Início does.
            .cmdEditar.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = True
            .cmdInicio.Enabled = True
            .cmdFim.Enabled = True
            Call cmdInicio_Click(sender, e)

        End With
    End Sub

    ''' <summary>
    ''' Unlocks the fields for the record shown. txtID stays disabled, so the key cannot be edited.
    ''' </summary>
    Private Sub cmdEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditar.Click
        'Abilita as entradas
        With Me
            .txtNome.Enabled = True
            .cmbFISJUR.Enabled = True
            .txtRG.Enabled = True
            .txtCPFCNPJ.Enabled = True
            .txtEndereco.Enabled = True
            .txtNumero.Enabled = True
            .txtComplemento.Enabled = True
            .txtBairro.Enabled = True
            .txtCidade.Enabled = True
            .cmbEstado.Enabled = True
            .txtCEP.Enabled = True
            .txtTelefone.Enabled = True
            .txtFax.Enabled = True
            .txtCelular.Enabled = True
            .txtObservacoes.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            ' Navigation is blocked while editing. Save writes to the grid's current row, so that
            ' row must stay the one whose values are in the boxes.
            .cmdEditar.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = False
            .cmdInicio.Enabled = False
            .cmdFim.Enabled = False
        End With

    End Sub

    ''' <summary>
    ''' Only locks the inputs again. Edited text is not reverted and stays in the boxes until
    ''' another row is shown.
    ''' </summary>
    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        'Desabilita ENTRADAS
        With Me
            .txtNome.Enabled = False
            .cmbFISJUR.Enabled = False
            .txtRG.Enabled = False
            .txtCPFCNPJ.Enabled = False
            .txtEndereco.Enabled = False
            .txtNumero.Enabled = False
            .txtComplemento.Enabled = False
            .txtBairro.Enabled = False
            .txtCidade.Enabled = False
            .cmbEstado.Enabled = False
            .txtCEP.Enabled = False
            .txtTelefone.Enabled = False
            .txtFax.Enabled = False
            .txtCelular.Enabled = False
            .txtObservacoes.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False

            .cmdEditar.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = True
            .cmdInicio.Enabled = True
            .cmdFim.Enabled = True

        End With

    End Sub

    ''' <summary>
    ''' Writes the text box values to the ASSINANTES row whose ID_RECEPTOR matches grid column 0 of
    ''' the current row. Blank fields fall back to the grid's current values, or to "-" for RG and
    ''' CPF.
    ''' </summary>
    Private Sub UpdateAssinantes()
        'Recebe o conteúdo dos campos e grava no BD

        Dim nome As String
        Dim Rg As String
        Dim cpf As String
        Dim Endereco As String
        Dim Numero As String
        Dim complemento As String
        Dim Bairro As String
        Dim Cidade As String
        Dim Estado As String
        Dim cep As String
        Dim Telefone As String
        Dim Fax As String
        Dim Celular As String
        Dim Observacoes As String
        Dim sqlString As String
        Dim myConnection As FbConnection
        Dim mySqlCommand As FbCommand
        Dim ID As String
        Dim PFPJ As String

        With Me
            'monta uma string com as configurações de acordo com o caminho do bd informado
            sqlString = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
            'cria uma nova conexão
            myConnection = New FbConnection(sqlString)
            'abre a conexão
            myConnection.Open()

            ' Failures here are reported and the row is left as it was. The connection is still
            ' closed afterwards.
            Try
                ' With FullRowSelect and MultiSelect off, the current row is normally the selected
                ' one. If it is not selected, nothing is written.
                If .DataGrid.Rows(.DataGrid.CurrentRow.Index).Selected = True Then
                    'pega os dados do registro selecionado no grid
                    ID = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value
                    ' The key comes from the grid row, not from txtID, so the row written is the
                    ' grid's current row.
                    nome = .txtNome.Text
                    PFPJ = .cmbFISJUR.Text
                    Rg = .txtRG.Text
                    cpf = .txtCPFCNPJ.Text
                    Endereco = .txtEndereco.Text
                    Numero = .txtNumero.Text
                    complemento = .txtComplemento.Text
                    Bairro = .txtBairro.Text
                    Cidade = .txtCidade.Text
                    Estado = .cmbEstado.Text
                    cep = .txtCEP.Text
                    Telefone = .txtTelefone.Text
                    Fax = .txtFax.Text
                    Celular = .txtCelular.Text
                    Observacoes = .txtObservacoes.Text

                    ' Lets pending UI messages run before the checks below.
                    Application.DoEvents()


                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(nome) <> "" Then
                        nome = .txtNome.Text
                    Else
                        ' A blank name keeps the stored name from the grid.
                        nome = .DataGrid.Item(1, .DataGrid.CurrentRow.Index).Value
                        ' The box shows it as stored.
                        .txtNome.Text = .DataGrid.Item(1, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(PFPJ) <> "" Then
                        PFPJ = .cmbFISJUR.Text
                    Else
                        ' A blank F/J choice keeps the grid value. cmbFISJUR's blank first item is
                        ' what produces this case.
                        PFPJ = .DataGrid.Item(2, .DataGrid.CurrentRow.Index).Value
                        .cmbFISJUR.Text = .DataGrid.Item(2, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Rg) <> "" Then
                        Rg = .txtRG.Text
                    Else
                        ' A blank RG is stored as "-" instead of an empty string, and the box
                        ' shows it as stored.
                        Rg = "-"
                        .txtRG.Text = "-"
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(cpf) <> "" Then
                        cpf = .txtCPFCNPJ.Text
                    Else
                        ' A blank CPF/CNPJ is stored as "-", and shown as RG is.
                        cpf = "-"
                        .txtCPFCNPJ.Text = "-"
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Endereco) <> "" Then
                        Endereco = .txtEndereco.Text
                    Else
                        ' From here on, every blank field falls back to the value currently in the
                        ' grid, so clearing a field cannot empty it in the database.
                        Endereco = .DataGrid.Item(5, .DataGrid.CurrentRow.Index).Value
                        .txtEndereco.Text = .DataGrid.Item(5, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Numero) <> "" Then
                        Numero = .txtNumero.Text
                    Else
                        Numero = .DataGrid.Item(6, .DataGrid.CurrentRow.Index).Value
                        .txtNumero.Text = .DataGrid.Item(6, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(complemento) <> "" Then
                        complemento = .txtComplemento.Text
                    Else
                        complemento = .DataGrid.Item(7, .DataGrid.CurrentRow.Index).Value
                        .txtComplemento.Text = .DataGrid.Item(7, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Bairro) <> "" Then
                        Bairro = .txtBairro.Text
                    Else
                        Bairro = .DataGrid.Item(8, .DataGrid.CurrentRow.Index).Value
                        .txtBairro.Text = .DataGrid.Item(8, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Cidade) <> "" Then
                        Cidade = .txtCidade.Text
                    Else
                        Cidade = .DataGrid.Item(9, .DataGrid.CurrentRow.Index).Value
                        .txtCidade.Text = .DataGrid.Item(9, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Estado) <> "" Then
                        Estado = .cmbEstado.Text
                    Else
                        ' The grid value may be "??". In that case "??" is written back unchanged.
                        Estado = .DataGrid.Item(10, .DataGrid.CurrentRow.Index).Value
                        .cmbEstado.Text = .DataGrid.Item(10, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(cep) <> "" Then
                        cep = .txtCEP.Text
                    Else
                        ' Whether a masked box counts as blank depends on the Text that
                        ' MaskedTextBox returns for its mask.
                        cep = .DataGrid.Item(11, .DataGrid.CurrentRow.Index).Value
                        .txtCEP.Text = .DataGrid.Item(11, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Telefone) <> "" Then
                        Telefone = .txtTelefone.Text
                    Else
                        Telefone = .DataGrid.Item(12, .DataGrid.CurrentRow.Index).Value
                        .txtTelefone.Text = .DataGrid.Item(12, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Fax) <> "" Then
                        Fax = .txtFax.Text
                    Else
                        Fax = .DataGrid.Item(13, .DataGrid.CurrentRow.Index).Value
                        .txtFax.Text = .DataGrid.Item(13, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Celular) <> "" Then
                        Celular = .txtCelular.Text
                    Else
                        Celular = .DataGrid.Item(14, .DataGrid.CurrentRow.Index).Value
                        .txtCelular.Text = .DataGrid.Item(14, .DataGrid.CurrentRow.Index).Value
                    End If

                    'Verifica false de campos obrigatorios, se vazios
                    If Trim(Observacoes) <> "" Then
                        Observacoes = .txtObservacoes.Text
                    Else
                        Observacoes = .DataGrid.Item(15, .DataGrid.CurrentRow.Index).Value
                        .txtObservacoes.Text = .DataGrid.Item(15, .DataGrid.CurrentRow.Index).Value
                    End If

                    'cria uma string para o [sql] de atualização
                    sqlString = "update ASSINANTES set " & _
                                "ID_RECEPTOR = @ID" & _
                                ", NOME = @NOME" & _
                                ", PFPJ = @PFPJ" & _
                                ", RG = @RG" & _
                                ", CPF = @CPF" & _
                                ", ENDERECO_RESIDENCIAL = @ENDERECO" & _
                                ", NUMERO_RESIDENCIAL = @NUMERO" & _
                                ", COMPLEMENTO_RESIDENCIAL = @COMPLEMENTO" & _
                                ", BAIRRO_RESIDENCIAL = @BAIRRO" & _
                                ", CIDADE_RESIDENCIAL = @CIDADE" & _
                                ", ESTADO_RESIDENCIAL = @ESTADO" & _
                                ", CEP_RESIDENCIAL = @CEP" & _
                                ", TELEFONE_RESIDENCIAL = @TELEFONE" & _
                                ", FAX_RESIDENCIAL = @FAX" & _
                                ", TELEFONE_COMERCIAL = @CELULAR" & _
                                ", OBSERVACOES = @OBSERVACOES" & _
                                " where ID_RECEPTOR = @ID"
                    'cria um novo comando para atribuição executando o update
                    mySqlCommand = New FbCommand(sqlString, myConnection)
                    ' @ID is used both in the SET list and in the WHERE clause, so ID_RECEPTOR is
                    ' rewritten with the same value and the key never changes.
                    mySqlCommand.Parameters.AddWithValue("@ID", ID)
                    mySqlCommand.Parameters.AddWithValue("@NOME", nome)
                    mySqlCommand.Parameters.AddWithValue("@PFPJ", PFPJ)
                    mySqlCommand.Parameters.AddWithValue("@RG", Rg)
                    mySqlCommand.Parameters.AddWithValue("@CPF", cpf)
                    mySqlCommand.Parameters.AddWithValue("@ENDERECO", Endereco)
                    mySqlCommand.Parameters.AddWithValue("@NUMERO", Numero)
                    mySqlCommand.Parameters.AddWithValue("@COMPLEMENTO", complemento)
                    mySqlCommand.Parameters.AddWithValue("@BAIRRO", Bairro)
                    mySqlCommand.Parameters.AddWithValue("@CIDADE", Cidade)
                    mySqlCommand.Parameters.AddWithValue("@ESTADO", Estado)
                    mySqlCommand.Parameters.AddWithValue("@CEP", cep)
                    mySqlCommand.Parameters.AddWithValue("@TELEFONE", Telefone)
                    mySqlCommand.Parameters.AddWithValue("@FAX", Fax)
                    ' The Celular field is stored in TELEFONE_COMERCIAL, and that column is read
                    ' back as reader column 15.
                    mySqlCommand.Parameters.AddWithValue("@CELULAR", Celular)
                    mySqlCommand.Parameters.AddWithValue("@OBSERVACOES", Observacoes)

                    'executa o comando que atualiza os dados
                    Try
                        ' A rejected update is reported with the database's message.
                        mySqlCommand.ExecuteNonQuery()
                    Catch ex As FbException
                        Dim erroSQL As String

                        'devolve o erro sql exibido na mensagem abaixo
                        erroSQL = ex.Message.ToString()
                        AvisarFalhaBD("Os dados não foram salvos.", erroSQL)
                    End Try
                    Application.DoEvents()
                End If

            Catch ex As Exception
                Dim ErroVB As String

                'devolve o erro vb exibido na mensagem abaixo
                ErroVB = ex.Message.ToString()
                AvisarFalhaBD("Os dados não foram salvos.", ErroVB)
            End Try
            ' Runs after both catches, so the connection opened above is closed on every path that
            ' got past Open.
            myConnection.Close()

        End With

    End Sub

    ''' <summary>
    ''' Empty. The grid is read-only with EditMode set to EditProgrammatically, so cell clicks need
    ''' no handling.
    ''' </summary>
    Private Sub DataGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Jumps to row 0 and copies it into the fields.
    ''' </summary>
    Private Sub cmdInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInicio.Click
        'Comando que permite que seja navegado para o início do GRID
        Dim linha As Integer

        With Me
            On Error GoTo erro_nav

            ' The buttons are set before moving. With an empty grid the move fails and is skipped,
            ' but the buttons still change.
            .cmdInicio.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = True
            .cmdFim.Enabled = True

            linha = 0
            'Definir item a ser selecionado
            .DataGrid.CurrentCell = .DataGrid.Rows(linha).Cells(0)

            'Atribuir aos Campos
            .txtID.Text = .DataGrid.Item(0, linha).Value
            .txtNome.Text = .DataGrid.Item(1, linha).Value
            'Atribui ao ComboBox, pegando o seu indexador
            .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
            .txtRG.Text = .DataGrid.Item(3, linha).Value
            .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
            .txtEndereco.Text = .DataGrid.Item(5, linha).Value
            .txtNumero.Text = .DataGrid.Item(6, linha).Value
            .txtComplemento.Text = .DataGrid.Item(7, linha).Value
            .txtBairro.Text = .DataGrid.Item(8, linha).Value
            .txtCidade.Text = .DataGrid.Item(9, linha).Value

            If (.DataGrid.Item(10, linha).Value <> "??") Then
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
            Else            'Atribui um valor zero ao ComboBox se estiver "??"
                .cmbEstado.Text = ""
            End If

            .txtCEP.Text = .DataGrid.Item(11, linha).Value
            .txtTelefone.Text = .DataGrid.Item(12, linha).Value
            .txtFax.Text = .DataGrid.Item(13, linha).Value
            .txtCelular.Text = .DataGrid.Item(14, linha).Value
            .txtObservacoes.Text = .DataGrid.Item(15, linha).Value

        End With
        Exit Sub
erro_nav:
        Resume Next
    End Sub

    ''' <summary>
    ''' Moves one row up. On row 0 it disables Início and Anterior instead of moving.
    ''' </summary>
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        'Comando que permite que o GRID seja percorrido de trás para a frente
        Dim linha, linha_atual As Integer

        With Me
            On Error GoTo erro_nav
            'Consulta o número da linha 
            linha_atual = .DataGrid.CurrentRow.Index
            'verifica se está na primeira linha
            If linha_atual > 0 Then
                'Verifica também a possibilidade de flecha de Avança Está Ativo
                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                ' Example: current row 3 becomes row 2. CurrentRow.Index is read again after
                ' setting CurrentCell, so the fields follow the row the grid actually moved to.
                linha = (linha_atual - 1)
                'Definir item a ser selecionado
                .DataGrid.CurrentCell = .DataGrid.Rows(linha).Cells(0)
                'Consulta o número da linha 
                linha = .DataGrid.CurrentRow.Index
                'Exibe as strings da grade igualmente aos Campos
                .txtID.Text = .DataGrid.Item(0, linha).Value
                .txtNome.Text = .DataGrid.Item(1, linha).Value
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
                .txtRG.Text = .DataGrid.Item(3, linha).Value
                .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
                .txtEndereco.Text = .DataGrid.Item(5, linha).Value
                .txtNumero.Text = .DataGrid.Item(6, linha).Value
                .txtComplemento.Text = .DataGrid.Item(7, linha).Value
                .txtBairro.Text = .DataGrid.Item(8, linha).Value
                .txtCidade.Text = .DataGrid.Item(9, linha).Value

                If (.DataGrid.Item(10, linha).Value <> "??") Then
                    'Atribui ao ComboBox, pegando o seu indexador
                    .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
                Else            'Atribui um valor zero ao ComboBox se estiver "??"
                    .cmbEstado.Text = ""
                End If

                .txtCEP.Text = .DataGrid.Item(11, linha).Value
                .txtTelefone.Text = .DataGrid.Item(12, linha).Value
                .txtFax.Text = .DataGrid.Item(13, linha).Value
                .txtCelular.Text = .DataGrid.Item(14, linha).Value
                .txtObservacoes.Text = .DataGrid.Item(15, linha).Value

            Else
                ' Already at the first row, so there is nothing before it.
                .cmdAnterior.Enabled = False
                .cmdInicio.Enabled = False
            End If

        End With
        Exit Sub
erro_nav:
        Resume Next
    End Sub

    ''' <summary>
    ''' Moves one row down. The last valid index is Rows.Count - 1.
    ''' </summary>
    Private Sub cmdProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximo.Click
        'Comando que permite que o GRID seja percorrido para a frente
        Dim linha, linha_atual As Integer

        With Me
            On Error GoTo erro_nav
            'Consulta o número da linha 
            linha_atual = .DataGrid.CurrentRow.Index
            'verifica se está na última linha
            If linha_atual < (.DataGrid.Rows.Count - 1) Then
                'Verifica também a possibilidade de flecha de Avança Está Ativo
                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                ' Example: with 10 rows, row 8 moves to 9. At row 9, Próximo and Fim are disabled
                ' instead.
                linha = (linha_atual + 1)
                'Definir item a ser selecionado
                .DataGrid.CurrentCell = .DataGrid.Rows(linha).Cells(0)
                'Consulta o número da linha 
                linha = .DataGrid.CurrentRow.Index
                'Exibe as strings da grade igualmente aos Campos
                .txtID.Text = .DataGrid.Item(0, linha).Value
                .txtNome.Text = .DataGrid.Item(1, linha).Value
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
                .txtRG.Text = .DataGrid.Item(3, linha).Value
                .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
                .txtEndereco.Text = .DataGrid.Item(5, linha).Value
                .txtNumero.Text = .DataGrid.Item(6, linha).Value
                .txtComplemento.Text = .DataGrid.Item(7, linha).Value
                .txtBairro.Text = .DataGrid.Item(8, linha).Value
                .txtCidade.Text = .DataGrid.Item(9, linha).Value

                If (.DataGrid.Item(10, linha).Value <> "??") Then
                    'Atribui ao ComboBox, pegando o seu indexador
                    .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
                Else            'Atribui um valor zero ao ComboBox se estiver "??"
                    .cmbEstado.Text = ""
                End If

                .txtCEP.Text = .DataGrid.Item(11, linha).Value
                .txtTelefone.Text = .DataGrid.Item(12, linha).Value
                .txtFax.Text = .DataGrid.Item(13, linha).Value
                .txtCelular.Text = .DataGrid.Item(14, linha).Value
                .txtObservacoes.Text = .DataGrid.Item(15, linha).Value

            Else
                ' Already at the last row.
                .cmdProximo.Enabled = False
                .cmdFim.Enabled = False
            End If
        End With
        Exit Sub
erro_nav:
        Resume Next
    End Sub

    ''' <summary>
    ''' Jumps to the last row and copies it into the fields.
    ''' </summary>
    Private Sub cmdFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFim.Click
        'Comando que permite que o GRID seja Navegado para o final
        Dim linha As Integer

        With Me
            On Error GoTo erro_nav

            .cmdInicio.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = False
            .cmdFim.Enabled = False
            ' Example: 25 rows give index 24. An empty grid gives -1, which makes Rows(-1) fail;
            ' the failure is skipped by Resume Next.
            linha = (.DataGrid.Rows.Count - 1)
            'Definir item a ser selecionado
            .DataGrid.CurrentCell = .DataGrid.Rows(linha).Cells(0)

            .txtID.Text = .DataGrid.Item(0, linha).Value
            .txtNome.Text = .DataGrid.Item(1, linha).Value
            'Atribui ao ComboBox, pegando o seu indexador
            .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, linha).Value)
            .txtRG.Text = .DataGrid.Item(3, linha).Value
            .txtCPFCNPJ.Text = .DataGrid.Item(4, linha).Value
            .txtEndereco.Text = .DataGrid.Item(5, linha).Value
            .txtNumero.Text = .DataGrid.Item(6, linha).Value
            .txtComplemento.Text = .DataGrid.Item(7, linha).Value
            .txtBairro.Text = .DataGrid.Item(8, linha).Value
            .txtCidade.Text = .DataGrid.Item(9, linha).Value

            If (.DataGrid.Item(10, linha).Value <> "??") Then
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, linha).Value)
            Else            'Atribui um valor zero ao ComboBox se estiver "??"
                .cmbEstado.Text = ""
            End If


            .txtCEP.Text = .DataGrid.Item(11, linha).Value
            .txtTelefone.Text = .DataGrid.Item(12, linha).Value
            .txtFax.Text = .DataGrid.Item(13, linha).Value
            .txtCelular.Text = .DataGrid.Item(14, linha).Value
            .txtObservacoes.Text = .DataGrid.Item(15, linha).Value
        End With
        Exit Sub
erro_nav:
        Resume Next
    End Sub

    ''' <summary>
    ''' Only letters are blocked. Digits, spaces and punctuation still reach the box. MaxLength 5
    ''' limits input to five characters.
    ''' </summary>
    Private Sub txtPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        'Captura somente números, já que não se trata de letras
        If Char.IsLetter(e.KeyChar()) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs on every change to txtPesquisa, so each keystroke clears the grid and queries the
    ''' database again. An empty box reloads the full list.
    ''' </summary>
    Private Sub txtPesquisa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged
        'Pesquisa por ID dentro do grid com banco de dados
        Dim nome As String
        Dim Rg As String
        Dim cpf As String
        Dim Endereco As String
        Dim Numero As String
        Dim Complemento As String
        Dim Bairro As String
        Dim Cidade As String
        Dim Estado As String
        Dim cep As String
        Dim Telefone As String
        Dim Fax As String
        Dim Celular As String
        Dim Observacoes As String
        Dim linhaSQL As String
        Dim myConnection As FbConnection
        Dim mySqlCommand As FbCommand
        Dim myReader As FbDataReader = Nothing
        Dim ID As String
        Dim PFPJ As String
        Dim consulta As String
        Dim i As Integer
        With Me

            i = 0

            'Limpa os resultados da grade
            .DataGrid.Rows.Clear()
            'monta uma string com as configurações de acordo com o caminho do bd informado
            linhaSQL = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
            'cria uma nova conexão
            myConnection = New FbConnection(linhaSQL)

            ' Opened before the branch, because both queries below use this connection.
            myConnection.Open()

            'Obtém o texto digitado no txtPesquisa e pesquisa.
            'Como o campo tem tipo de campo definido pode fazer diretamente
            If .txtPesquisa.Text <> "" Then
                ' The typed text is passed unchanged as the parameter and compared with
                ' ID_RECEPTOR by the database.
                consulta = .txtPesquisa.Text
                mySqlCommand = New FbCommand("select * from ASSINANTES where ID_RECEPTOR = @consulta order by ID_RECEPTOR", myConnection)
                ' Parameterised, so the typed text is never spliced into the SQL.
                mySqlCommand.Parameters.AddWithValue("@consulta", consulta)
            Else
                'Caso seja vazio exibir toda a lista
                mySqlCommand = New FbCommand("select * from ASSINANTES order by ID_RECEPTOR", myConnection)
            End If

            ' If the value cannot be compared, or if no row matches, the exception ends this
            ' block. The grid stays empty and the fields keep the previous record.
            Try
                myReader = mySqlCommand.ExecuteReader()
                While myReader.Read()
                    ' Unlike PreencherGridAssinantes, this loop does not skip rows whose ID is
                    ' empty or "0".
                    ID = myReader.GetString(0)
                    nome = myReader.GetString(1)
                    PFPJ = myReader.GetString(20)
                    Rg = myReader.GetString(2)
                    cpf = myReader.GetString(3)
                    Endereco = myReader.GetString(6)
                    Numero = myReader.GetString(7)
                    Complemento = myReader.GetString(8)
                    Bairro = myReader.GetString(9)
                    Cidade = myReader.GetString(10)
                    Estado = myReader.GetString(11)
                    cep = myReader.GetString(12)
                    Telefone = myReader.GetString(13)
                    Fax = myReader.GetString(14)
                    Celular = myReader.GetString(15)
                    Observacoes = myReader.GetString(19)

                    'exibe na grid [DataGrid]
                    .DataGrid.Rows.Insert(i, ID, nome, PFPJ, Rg, cpf, Endereco, Numero, Complemento, Bairro, Cidade, Estado, cep, Telefone, Fax, Celular, Observacoes)
                    Application.DoEvents()
                    i += 1
                End While

                'Atribui o caret na primeira linha
                .DataGrid.CurrentCell = .DataGrid.Rows(0).Cells(0)
                'Exibe as strings da grade igualmente aos Campos
                .txtID.Text = .DataGrid.Item(0, 0).Value
                .txtNome.Text = .DataGrid.Item(1, 0).Value
                'Atribui ao ComboBox, pegando o seu indexador
                .cmbFISJUR.Text = .cmbFISJUR.GetItemText(.DataGrid.Item(2, 0).Value)
                .txtRG.Text = .DataGrid.Item(3, 0).Value
                .txtCPFCNPJ.Text = .DataGrid.Item(4, 0).Value
                .txtEndereco.Text = .DataGrid.Item(5, 0).Value
                .txtNumero.Text = .DataGrid.Item(6, 0).Value
                .txtComplemento.Text = .DataGrid.Item(7, 0).Value
                .txtBairro.Text = .DataGrid.Item(8, 0).Value
                .txtCidade.Text = .DataGrid.Item(9, 0).Value

                If (.DataGrid.Item(10, 0).Value <> "??") Then
                    'Atribui ao ComboBox, pegando o seu indexador
                    .cmbEstado.Text = .cmbEstado.GetItemText(.DataGrid.Item(10, 0).Value)
                Else            'Atribui um valor zero ao ComboBox se estiver "??"
                    .cmbEstado.Text = ""
                End If

                .txtCEP.Text = .DataGrid.Item(11, 0).Value
                .txtTelefone.Text = .DataGrid.Item(12, 0).Value
                .txtFax.Text = .DataGrid.Item(13, 0).Value
                .txtCelular.Text = .DataGrid.Item(14, 0).Value
                .txtObservacoes.Text = .DataGrid.Item(15, 0).Value
            Catch ex As Exception
            Finally
                ' Closed whether or not a row was found.
                If myReader IsNot Nothing Then myReader.Close()
                myConnection.Close()
            End Try
        End With
    End Sub
End Class
