' Keeps the RECEPTORES table of a Firebird database in step with a grid and five edit fields, and
' after every save rewrites the binary file C:\Netprog\EMM.bin from the AUTORIZACOES table. The
' database path is read from C:\Config\ConfigBD.ini on load, and each database routine opens its
' own connection built from it. Add or Edit sets pressedButton. cmdSalvar then writes the change,
' refills the grid, rebuilds EMM.bin, creates the FLAG file and moves to the first row, in that
' order. The ByteEmm buffer carries two-byte values from the splitting helpers to the file writer,
' and the navigation handlers copy the current grid row into the edit fields.
Imports FirebirdSql.Data.FirebirdClient

Public Class frmReceptores

    ''' <summary>
    ''' Database file path read from the ini on load; every connection string on this form is built
    ''' from it, and it stays Nothing when the ini file is missing.
    ''' </summary>
    Private caminhoBD As String
    ''' <summary>
    ''' Set by cmdAdicionar and cmdEditar and read only by cmdSalvar, whose Select has no other
    ''' case, so any other value makes a save do nothing.
    ''' </summary>
    Private pressedButton As String 'ADICIONAR ou EDITAR
    ''' <summary>
    ''' Scratch buffer shared by the byte-splitting helpers and GeraArquivoEMM. Slots 0 and 1 hold
    ''' the record count, 2 and 3 the receptor ID, and 4 and 5 one program value, each high byte
    ''' first. Only slots 0 to 5 are used.
    ''' </summary>
    Private ByteEmm(255) As Byte
    ''' <summary>
    ''' Row count of AUTORIZACOES taken by the first pass of GeraArquivoEMM and written as the
    ''' two-byte header of EMM.bin.
    ''' </summary>
    Private numTotalIDs As Integer

    ''' <summary>
    ''' Turns MDIform's toolbar back on when this form loses focus or closes.
    ''' </summary>
    Private Sub frmReceptores_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosed
        MDIform.ToolStripMDIForm.Enabled = True
    End Sub

    Private Sub frmReceptores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form's whole initial state comes from this one call: the database path, the grid
        ' contents and the first row shown in the fields.
        LerArquivoConfigReceptores()
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Returns to browse mode with the same locks cmdSalvar applies, but nothing is written,
        ' and the fields keep their typed text until another row is shown.
        With Me
            .txtIDReceptor.Enabled = False
            .cmbStatus.Enabled = False
            .txtPartNumber.Enabled = False
            .txtVersaoHW.Enabled = False
            .txtVersaoSW.Enabled = False
            .cmdSalvar.Enabled = False
            .cmdCancelar.Enabled = False
            .cmdEditar.Enabled = True
            .cmdAdicionar.Enabled = True
            .cmdAnterior.Enabled = True
            .cmdProximo.Enabled = True
            .cmdInicio.Enabled = True
            .cmdFim.Enabled = True
        End With
    End Sub

    Private Sub cmdFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    Private Sub LerArquivoConfigReceptores()

        ' With Resume Next, any failing statement is skipped and the next one runs. With an empty
        ' grid, the row-0 lookups below each fail in turn and the fields keep their old text.
        On Error GoTo ErrorHandler

        With Me
            ' A missing ini leaves caminhoBD unset and the grid unfilled, and only the notice
            ' below is shown.
            If System.IO.File.Exists("C:\Config\ConfigBD.ini") = True Then
                ' Key Caminho of section BD supplies the path that every later connection on this
                ' form uses.
                caminhoBD = LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", "C:\NetProg\Netprog.FDB")
                Call PreencherGridReceptores()

                .DataGrid.Focus()
                ' Making row 0 current keeps the grid in step with the fields filled next. Column
                ' order is ID, status, part number, HW version, SW version, as
                ' PreencherGridReceptores inserts them.
                .DataGrid.CurrentCell = .DataGrid.Rows.Item(0).Cells(0)

                ' The ID is set before the part number because the ID's TextChanged handler copies
                ' it into txtPartNumber. Setting the part number afterwards replaces that copy
                ' with the grid's value; every row-copying handler below keeps this order.
                .txtIDReceptor.Text = .DataGrid.Item(0, 0).Value
                .cmbStatus.Text = .DataGrid.Item(1, 0).Value
                .txtPartNumber.Text = .DataGrid.Item(2, 0).Value
                .txtVersaoHW.Text = .DataGrid.Item(3, 0).Value
                .txtVersaoSW.Text = .DataGrid.Item(4, 0).Value


            Else
                MsgBox("O arquivo [ConfigBD.ini] não foi encontrado.", MsgBoxStyle.Information, "Aviso")
            End If

        End With

        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub PreencherGridReceptores()
        Dim comando As FbCommand
        Dim strDadosDeConexao As String
        Dim conexaoBD As FbConnection
        Dim i As Integer = 0
        Dim IDRCP As String
        Dim partnum As String
        Dim strVersaoHW As String
        Dim strVersaoSW As String

        Dim strStatusRCP As String

        Dim leitor As FbDataReader = Nothing

        With Me

            ' Clearing first makes each call a full reload, so old and new rows never mix.
            .DataGrid.Rows.Clear()

            ' UsuarioBD and SenhaBD are declared outside this form; the server is always localhost
            ' on port 3050 with dialect 3.
            strDadosDeConexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"
            conexaoBD = New FbConnection(strDadosDeConexao)
            Try
                conexaoBD.Open()

                ' With select *, the positions read below (0 ID, 2 part number, 3 and 4 versions,
                ' 7 status) follow the table's column order.
                comando = New FbCommand("select * from RECEPTORES order by ID_RECEPTOR", conexaoBD)
                leitor = comando.ExecuteReader()

                While leitor.Read()

                    ' Rows whose ID is empty or "0" are skipped, and i counts only kept rows.
                    ' Example: IDs 0, 5 and 12 give 5 at index 0 and 12 at index 1, appended in
                    ' the query's ID order.
                    If ((leitor.GetString(0) <> "") And (leitor.GetString(0) <> "0")) Then

                        IDRCP = leitor.GetString(0)
                        partnum = leitor.GetString(2)

                        ' An empty value or the literal text "null" is shown as "-", the same
                        ' placeholder the add and edit routines store for missing versions.
                        If (leitor.GetString(3) <> "" And leitor.GetString(3) <> "null") Then
                            strVersaoHW = leitor.GetString(3)
                        Else
                            strVersaoHW = "-"
                        End If

                        If (leitor.GetString(4) <> "" And leitor.GetString(4) <> "null") Then
                            strVersaoSW = leitor.GetString(4)
                        Else
                            strVersaoSW = "-"
                        End If

                        strStatusRCP = leitor.GetString(7)

                        .DataGrid.Rows.Insert(i, IDRCP, strStatusRCP, partnum, strVersaoHW, strVersaoSW)

                        ' DoEvents lets the window repaint while rows are read; any click handled
                        ' here runs in the middle of this loop.
                        Application.DoEvents()
                        i = i + 1

                    End If

                    Application.DoEvents()

                End While
            Catch ex As Exception
                ' A failed read is reported, and the grid keeps the rows read before it.
                AvisarFalhaBD("Não foi possível ler o Banco de Dados.", ex.Message)
            Finally
                ' leitor starts as Nothing, so when Open or the query fails the reader close is
                ' skipped and only the connection is closed.
                If leitor IsNot Nothing Then leitor.Close()
                conexaoBD.Close()
            End Try

        End With


    End Sub

    Private Sub cmdAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdicionar.Click
        With Me
            ' Clearing the ID also clears txtPartNumber through its TextChanged handler, and
            ' typing the ID later fills the part number the same way.
            .txtIDReceptor.Text = ""
            .txtPartNumber.Text = ""
            .txtVersaoHW.Text = ""
            .txtVersaoSW.Text = ""
            ' Status starts at the combo's first item.
            .cmbStatus.Text = .cmbStatus.Items.Item(0)

            Me.pressedButton = "ADICIONAR"

            ' The navigation buttons are off while typing, but the grid itself stays enabled, so a
            ' click on it still copies that row over the fields.
            .txtIDReceptor.Enabled = True
            .cmbStatus.Enabled = True
            .txtPartNumber.Enabled = True
            .txtVersaoHW.Enabled = True
            .txtVersaoSW.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            .cmdEditar.Enabled = False
            .cmdAdicionar.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = False
            .cmdInicio.Enabled = False
            .cmdFim.Enabled = False

            .txtIDReceptor.Focus()
        End With
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        With Me
            ' Both cases run one sequence: lock the fields, write, refill, rebuild EMM.bin, create
            ' FLAG, unlock, then show row 0.
            Select Case Me.pressedButton
                Case "EDITAR"
                    .txtIDReceptor.Enabled = False
                    .cmbStatus.Enabled = False
                    .txtPartNumber.Enabled = False
                    .txtVersaoHW.Enabled = False
                    .txtVersaoSW.Enabled = False
                    .cmdSalvar.Enabled = False
                    .cmdCancelar.Enabled = False

                    ' UpdateReceptores reads the grid's current row, so it must run before the
                    ' refill clears the grid.
                    Call UpdateReceptores()

                    ' EMM.bin is built afterwards straight from AUTORIZACOES in the database, not
                    ' from the grid.
                    Call PreencherGridReceptores()

                    ' EMM.bin is fully written and closed before GeraArquivoFlag creates FLAG, so
                    ' FLAG appears only once the new file is complete.
                    Call GeraArquivoEMM()
                    Call GeraArquivoFlag()

                    .cmdEditar.Enabled = True
                    .cmdAdicionar.Enabled = True
                    .cmdAnterior.Enabled = True
                    .cmdProximo.Enabled = True
                    .cmdInicio.Enabled = True
                    .cmdFim.Enabled = True
                    ' The refill made the first row current, so the fields show it too.
                    Call cmdInicio_Click(sender, e)

                Case "ADICIONAR"
                    .txtIDReceptor.Enabled = False
                    .cmbStatus.Enabled = False
                    .txtPartNumber.Enabled = False
                    .txtVersaoHW.Enabled = False
                    .txtVersaoSW.Enabled = False
                    .cmdSalvar.Enabled = False
                    .cmdCancelar.Enabled = False

                    ' When validation fails or the ID is a duplicate, AdicionarReceptor returns
                    ' without writing. The refill, the EMM.bin rebuild and FLAG still run, and
                    ' showing row 0 replaces the typed values.
                    Call AdicionarReceptor()

                    Call PreencherGridReceptores()

                    Call GeraArquivoEMM()
                    Call GeraArquivoFlag()

                    .cmdEditar.Enabled = True
                    .cmdAdicionar.Enabled = True
                    .cmdAnterior.Enabled = True
                    .cmdProximo.Enabled = True
                    .cmdInicio.Enabled = True
                    .cmdFim.Enabled = True
                    Call cmdInicio_Click(sender, e)


            End Select
        End With
    End Sub

    Private Sub UpdateReceptores()

        Dim comando As FbCommand
        Dim comandoDel As FbCommand
        Dim comandoInsertAss As FbCommand
        Dim comandoInsertAut As FbCommand
        Dim strDadosDeConexao As String
        Dim conexaoBD As FbConnection
        Dim strIDRCP As String
        Dim strIDRCPGRID As String
        Dim strStatRCP As String
        Dim strPartNum As String
        Dim strHWVer As String
        Dim strSWVer As String
        Dim valorVazio As Object
        Dim ExcecaoReceptor As FbException
        Dim ExcecaoAssinante As FbException
        Dim ExcecaoAut As FbException
        Dim ExcecaoGrupo As FbException


        With Me

            ' The connection is opened before the selection check, so it is opened and closed even
            ' when no row is selected and nothing is written.
            strDadosDeConexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            conexaoBD = New FbConnection(strDadosDeConexao)
            conexaoBD.Open()

            ' valorVazio is the "-" placeholder stored for any blank field.
            valorVazio = "-"

            ' Nothing is written unless the current row is also selected in the grid.
            If (.DataGrid.Rows.Item(.DataGrid.CurrentRow.Index).Selected = True) Then

                ' The WHERE key comes from the grid row, and the inserts below use the text box.
                ' cmdEditar locks the text box, and every refill shows the current row in it.
                strIDRCPGRID = .DataGrid.Item(0, .DataGrid.CurrentRow.Index).Value
                strIDRCP = .txtIDReceptor.Text
                strStatRCP = .cmbStatus.Text
                strPartNum = .txtPartNumber.Text
                strHWVer = .txtVersaoHW.Text
                strSWVer = .txtVersaoSW.Text

                Application.DoEvents()

                ' A blank or "-" status becomes "VIVO". Blank or "-" part number and versions
                ' become "-", and real values are trimmed. Example: part number " AB12 " is stored
                ' as "AB12", and HW version "" as "-".
                If (Trim(strStatRCP) = "-" Or strStatRCP = "") Then
                    strStatRCP = "VIVO"
                Else
                    strStatRCP = Trim(.cmbStatus.Text)
                End If

                If (Trim(strPartNum) = "-" Or strPartNum = "") Then
                    strPartNum = valorVazio
                Else
                    strPartNum = Trim(.txtPartNumber.Text)
                End If

                If (Trim(strHWVer) = "-" Or strHWVer = "") Then
                    strHWVer = valorVazio
                Else
                    strHWVer = Trim(.txtVersaoHW.Text)
                End If

                If (Trim(strSWVer) = "-" Or strSWVer = "") Then
                    strSWVer = valorVazio
                Else
                    strSWVer = Trim(.txtVersaoSW.Text)
                End If

                ' The branch tests the combo's raw text, not strStatRCP. A status other than
                ' exactly "VIVO" or "MORTO", including a blank one normalized to "VIVO" above,
                ' writes nothing.
                If .cmbStatus.Text = "VIVO" Then

                    'Update RECEPTOR
                    comando = New FbCommand("update RECEPTORES set PART_NUMBER = @PartNum, VERSAO_HW = @VersaoHW, VERSAO_SW = @VersaoSW, STATUS = @Status where ID_RECEPTOR = @IDGrid", conexaoBD)
                    comando.Parameters.AddWithValue("@PartNum", strPartNum)
                    comando.Parameters.AddWithValue("@VersaoHW", strHWVer)
                    comando.Parameters.AddWithValue("@VersaoSW", strSWVer)
                    comando.Parameters.AddWithValue("@Status", strStatRCP)
                    ' The key is bound to the grid ID, so an edit never changes ID_RECEPTOR
                    ' itself.
                    comando.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    ' A failed update is reported and writes nothing more. The inserts' errors below
                    ' are dropped, so a receptor that already has its rows keeps them.
                    Try
                        comando.ExecuteNonQuery()
                    Catch ExcecaoReceptor
                        AvisarFalhaBD("O Receptor não foi salvo.", ExcecaoReceptor.Message)
                        conexaoBD.Close()
                        Exit Sub
                    End Try

                    'Inserting in Assinante
                    comandoInsertAss = New FbCommand("insert into ASSINANTES (ID_RECEPTOR, NOME, RG, CPF, ENDERECO_RESIDENCIAL, NUMERO_RESIDENCIAL, COMPLEMENTO_RESIDENCIAL, BAIRRO_RESIDENCIAL, CIDADE_RESIDENCIAL,ESTADO_RESIDENCIAL, CEP_RESIDENCIAL, TELEFONE_RESIDENCIAL, TELEFONE_COMERCIAL, INICIO_ASSINATURA) values (@ID,'Favor completar o cadastro!','???','???','???','???','???','???','???','??','???','???','???','01/01/1980')", conexaoBD)
                    comandoInsertAss.Parameters.AddWithValue("@ID", strIDRCP)
                    Try
                        comandoInsertAss.ExecuteNonQuery()
                    Catch ExcecaoAssinante
                        ExcecaoAssinante.Message.ToString()
                    End Try

                    'Inserting in Autorizações
                    comandoInsertAut = New FbCommand("insert into AUTORIZACOES (ID_RECEPTOR, PACOTE) values (@ID,'0')", conexaoBD)
                    comandoInsertAut.Parameters.AddWithValue("@ID", strIDRCP)
                    Try
                        comandoInsertAut.ExecuteNonQuery()
                    Catch ExcecaoAut
                        ExcecaoAut.Message.ToString()
                    End Try

                ' MORTO keeps the receptor row but removes its messages, subscriber, authorization
                ' and group links. The receptor then drops out of EMM.bin on the next rebuild
                ' while staying in the grid.
                ElseIf .cmbStatus.Text = "MORTO" Then

                    'Update RECEPTOR
                    comando = New FbCommand("update RECEPTORES set PART_NUMBER = @PartNum, VERSAO_HW = @VersaoHW, VERSAO_SW = @VersaoSW, STATUS = @Status where ID_RECEPTOR = @IDGrid", conexaoBD)
                    comando.Parameters.AddWithValue("@PartNum", strPartNum)
                    comando.Parameters.AddWithValue("@VersaoHW", strHWVer)
                    comando.Parameters.AddWithValue("@VersaoSW", strSWVer)
                    comando.Parameters.AddWithValue("@Status", strStatRCP)
                    comando.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    Try
                        comando.ExecuteNonQuery()
                    Catch ExcecaoReceptor
                        ' A receptor that could not be updated keeps its other rows as they were.
                        AvisarFalhaBD("O Receptor não foi salvo.", ExcecaoReceptor.Message)
                        conexaoBD.Close()
                        Exit Sub
                    End Try

                    'Delete in Mensagens
                    comandoDel = New FbCommand("delete from MENSAGENS where DESTINATARIO = @IDGrid", conexaoBD)
                    ' Each delete runs on its own; a failure in one is dropped and the following
                    ' deletes still run.
                    comandoDel.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    Try
                        comandoDel.ExecuteNonQuery()
                    Catch ExcecaoReceptor
                        ExcecaoReceptor.Message.ToString()
                    End Try

                    'Delete in Assinante
                    comandoDel = New FbCommand("delete from ASSINANTES where ID_RECEPTOR = @IDGrid", conexaoBD)
                    comandoDel.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    Try
                        comandoDel.ExecuteNonQuery()
                    Catch ExcecaoAssinante
                        ExcecaoAssinante.Message.ToString()
                    End Try

                    'Delete in Autorização
                    comandoDel = New FbCommand("delete from AUTORIZACOES where ID_RECEPTOR = @IDGrid", conexaoBD)
                    comandoDel.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    Try
                        comandoDel.ExecuteNonQuery()
                    Catch ExcecaoAut
                        ExcecaoAut.Message.ToString()
                    End Try

                    'Delete in Grupo X Receptor
                    comandoDel = New FbCommand("delete from GRP_X_RCP where ID_RECEPTOR = @IDGrid", conexaoBD)
                    comandoDel.Parameters.AddWithValue("@IDGrid", strIDRCPGRID)
                    Try
                        comandoDel.ExecuteNonQuery()
                    Catch ExcecaoGrupo
                        ExcecaoGrupo.Message.ToString()
                    End Try

                End If

                Application.DoEvents()

            End If

            conexaoBD.Close()

        End With

    End Sub

    Private Sub AdicionarReceptor()

        Dim comando As FbCommand
        Dim comandoIn As FbCommand
        Dim aut As FbCommand
        Dim strDadosDeConexao As String
        Dim conexaoBD As FbConnection
        Dim strIDRCP As String
        Dim strPartNum As String
        Dim strStatRCP As String
        Dim strHWVer As String
        Dim strSWVer As String
        Dim valorVazio As Object
        Dim ExcecaoReceptor As FbException
        Dim ExcecaoAssinante As FbException
        Dim ExcecaoAut As FbException

        With Me

            strDadosDeConexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            conexaoBD = New FbConnection(strDadosDeConexao)
            conexaoBD.Open()

            valorVazio = "-"

            ' ID, part number and status must all be non-empty, while the versions are optional.
            ' Values are stored as typed, without the trimming UpdateReceptores applies.
            If ((.txtIDReceptor.Text <> "") And (.txtPartNumber.Text <> "") And (.cmbStatus.Text <> "")) Then

                strIDRCP = Me.txtIDReceptor.Text
                strStatRCP = Me.cmbStatus.Text
                strPartNum = Me.txtPartNumber.Text
                strHWVer = Me.txtVersaoHW.Text
                strSWVer = Me.txtVersaoSW.Text

                ' A blank version becomes "-", matching the placeholder the grid shows for empty
                ' versions.
                If (strHWVer = "") Then
                    strHWVer = valorVazio
                Else
                    strHWVer = Me.txtVersaoHW.Text
                End If

                If (strSWVer = "") Then
                    strSWVer = valorVazio
                Else
                    strSWVer = Me.txtVersaoSW.Text
                End If

                ' EMM.bin holds the ID in two bytes, and a refused program sets bit 15 of it.
                If Val(strIDRCP) > 32767 Then
                    ' Val reads only the leading digits. Example: "40000" gives 40000 and is
                    ' refused here, while "12abc" gives 12 and passes, so the database judges the
                    ' full text.
                    MsgBox("O número do ID deve ser no máximo 32767.", MsgBoxStyle.Information, "Info")
                    conexaoBD.Close()
                    Exit Sub
                End If

                ' VIVO creates the receptor with its placeholder subscriber and authorization
                ' rows. MORTO creates only the RECEPTORES row, so a new MORTO receptor has no
                ' record in EMM.bin.
                If Me.cmbStatus.Text = "VIVO" Then

                    comando = New FbCommand("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (@ID,@PartNum,@VersaoHW,@VersaoSW,@Status)", conexaoBD)
                    comando.Parameters.AddWithValue("@ID", strIDRCP)
                    comando.Parameters.AddWithValue("@PartNum", strPartNum)
                    comando.Parameters.AddWithValue("@VersaoHW", strHWVer)
                    comando.Parameters.AddWithValue("@VersaoSW", strSWVer)
                    comando.Parameters.AddWithValue("@Status", strStatRCP)
                    Try
                        comando.ExecuteNonQuery()
                    Catch ExcecaoReceptor
                        ' An ID already in use has its own message; any other failure is reported
                        ' with the database's message. Either way nothing more is written.
                        If (ExcecaoReceptor.ErrorCode = 335544665) Then
                            MsgBox("O número do ID já está cadastrado no Banco de Dados. Por favor digite outro.", MsgBoxStyle.Information, "Info")
                        Else
                            AvisarFalhaBD("O Receptor não foi salvo.", ExcecaoReceptor.Message)
                        End If
                        conexaoBD.Close()
                        Exit Sub
                    Catch ex As Exception
                        ' An ID that is not a whole number, such as "1-2", fails before the database.
                        AvisarFalhaBD("O Receptor não foi salvo.", ex.Message)
                        conexaoBD.Close()
                        Exit Sub
                    End Try

                    'Inserting in Assinante
                    comandoIn = New FbCommand("insert into ASSINANTES (ID_RECEPTOR, NOME, RG, CPF, ENDERECO_RESIDENCIAL, NUMERO_RESIDENCIAL, COMPLEMENTO_RESIDENCIAL, BAIRRO_RESIDENCIAL, CIDADE_RESIDENCIAL,ESTADO_RESIDENCIAL, CEP_RESIDENCIAL, TELEFONE_RESIDENCIAL, TELEFONE_COMERCIAL, INICIO_ASSINATURA) values (@ID,'Favor completar o cadastro!','???','???','???','???','???','???','???','??','???','???','???','01/01/1980')", conexaoBD)
                    ' Inserts the same placeholder subscriber that UpdateReceptores writes when a
                    ' receptor is set to VIVO.
                    comandoIn.Parameters.AddWithValue("@ID", strIDRCP)
                    Try
                        comandoIn.ExecuteNonQuery()
                    Catch ExcecaoAssinante
                        ExcecaoAssinante.Message.ToString()
                    End Try

                    'Inserting in Autorizações
                    aut = New FbCommand("insert into AUTORIZACOES (ID_RECEPTOR, PACOTE) values (@ID,'0')", conexaoBD)
                    aut.Parameters.AddWithValue("@ID", strIDRCP)
                    Try
                        aut.ExecuteNonQuery()
                    Catch ExcecaoAut
                        ExcecaoAut.Message.ToString()
                    End Try
                    Application.DoEvents()

                ElseIf (Me.cmbStatus.Text = "MORTO") Then

                    comando = New FbCommand("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS)values (@ID,@PartNum,@VersaoHW,@VersaoSW,@Status)", conexaoBD)
                    comando.Parameters.AddWithValue("@ID", strIDRCP)
                    comando.Parameters.AddWithValue("@PartNum", strPartNum)
                    comando.Parameters.AddWithValue("@VersaoHW", strHWVer)
                    comando.Parameters.AddWithValue("@VersaoSW", strSWVer)
                    comando.Parameters.AddWithValue("@Status", strStatRCP)
                    ' Unlike the VIVO branch, these handlers do not close the connection or
                    ' return; control falls through to the Close at the end of the method.
                    Try
                        comando.ExecuteNonQuery()
                    Catch ExcecaoReceptor
                        If (ExcecaoReceptor.ErrorCode = 335544665) Then
                            MsgBox("O número do ID já está cadastrado no Banco de Dados. Por favor digite outro.", MsgBoxStyle.Information, "Info")
                        Else
                            AvisarFalhaBD("O Receptor não foi salvo.", ExcecaoReceptor.Message)
                        End If
                    Catch ex As Exception
                        AvisarFalhaBD("O Receptor não foi salvo.", ex.Message)
                    End Try

                End If

            Else
                ' The checks run in the order ID, part number, status. The ID check does not
                ' return, so its message can be followed by the part-number or status message.
                If (Me.txtIDReceptor.Text = "") Then
                    MsgBox("Favor preencher o campo [ID].", MsgBoxStyle.Exclamation, "Missing Information")
                    conexaoBD.Close()
                End If

                If (Me.txtPartNumber.Text = "") Then
                    MsgBox("Favor preencher o campo [Part Number].", MsgBoxStyle.Exclamation, "Missing Information")
                    conexaoBD.Close()
                    Exit Sub
                End If

                If (Me.cmbStatus.Text = "") Then
                    MsgBox("Favor preencher o campo [Status].", MsgBoxStyle.Exclamation, "Missing Information")
                    conexaoBD.Close()
                    Exit Sub
                End If

            End If

            conexaoBD.Close()

        End With
    End Sub

    Private Sub txtIDReceptor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIDReceptor.KeyPress
        ' Char.IsLetter drops letters, accented ones included. Digits, spaces, punctuation and
        ' control keys such as Backspace pass, and pasted text does not go through KeyPress.
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtIDReceptor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIDReceptor.TextChanged
        ' Runs on every change, including changes made in code, so any code that sets the ID must
        ' set the part number afterwards to give it a different value.
        txtPartNumber.Text = txtIDReceptor.Text
    End Sub

    Private Sub cmdEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditar.Click
        With Me
            ' Read by cmdSalvar to choose UpdateReceptores.
            Me.pressedButton = "EDITAR"

            .txtIDReceptor.Enabled = False
            .cmbStatus.Enabled = True
            .txtPartNumber.Enabled = True
            .txtVersaoHW.Enabled = True
            .txtVersaoSW.Enabled = True
            .cmdSalvar.Enabled = True
            .cmdCancelar.Enabled = True
            .cmdEditar.Enabled = False
            .cmdAdicionar.Enabled = False
            .cmdAnterior.Enabled = False
            .cmdProximo.Enabled = False
            .cmdInicio.Enabled = False
            .cmdFim.Enabled = False

            .cmbStatus.Focus()
        End With

    End Sub

    Private Sub GeraArquivoFlag()

        ' The close button is off so the form cannot be closed from it while the loop below is
        ' still running inside this call.
        cmdFechar.Enabled = False
        ' The timer's Tick deletes FLAG. DoEvents in the loop is what lets that Tick run on this
        ' thread; without it the loop would never end.
        tmrFlagReceptores.Enabled = True

        While System.IO.File.Exists("C:\NetProg\FLAG")
            Application.DoEvents()
        End While

        tmrFlagReceptores.Enabled = False
        cmdFechar.Enabled = True

        ' Opening with OpenOrCreate and closing at once leaves an empty FLAG file; only its
        ' existence matters.
        If System.IO.File.Exists("C:\NetProg\FLAG") = False Then
            Dim Newfile As New System.IO.FileStream("C:\NetProg\FLAG", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
            Newfile.Close()
        End If

    End Sub

    Private Sub GeraArquivoEMM()

        Dim comandoAut As FbCommand
        Dim strDadosDeConexao As String
        Dim conexaoBD As FbConnection
        Dim ByteArq As System.IO.FileStream
        Dim i, j As Integer
        Dim ReceptorID As Object
        Dim TotalGrid(80) As Object
        Dim leitorAut As FbDataReader = Nothing

        With Me

            ' Same wait as in GeraArquivoFlag: any FLAG left from the previous save is deleted by
            ' the timer before EMM.bin is touched.
            cmdFechar.Enabled = False
            tmrFlagReceptores.Enabled = True

            While System.IO.File.Exists("C:\NetProg\FLAG")
                Application.DoEvents()
            End While

            tmrFlagReceptores.Enabled = False
            cmdFechar.Enabled = True

            ' FileMode.Create truncates any existing EMM.bin, and FileShare.ReadWrite lets other
            ' processes open it while it is being written.
            ByteArq = New System.IO.FileStream("C:\Netprog\EMM.bin", IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.ReadWrite)

            strDadosDeConexao = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

            conexaoBD = New FbConnection(strDadosDeConexao)
            ' The file and the connection are closed even when the reading fails.
            Try
                conexaoBD.Open()

                comandoAut = New FbCommand("SELECT * FROM AUTORIZACOES ORDER BY ID_RECEPTOR", conexaoBD)

                leitorAut = comandoAut.ExecuteReader()

                ' The first pass only counts rows, because the header needs the record count
                ' before any record is written.
                i = 0
                j = 0

                While leitorAut.Read()
                    i = i + 1

                    Application.DoEvents()
                End While

                numTotalIDs = i

                ' Splits the count into ByteEmm(0) and ByteEmm(1). Example: 300 rows give &H01 and
                ' &H2C.
                Call NumeroDeReceptores(numTotalIDs)

                ByteArq.WriteByte(ByteEmm(0)) 'Byte mais significativo do número de receptores
                ByteArq.WriteByte(ByteEmm(1)) 'Byte menos significativo do número de receptores

                ' The first reader is closed before the same command runs again for the second
                ' pass.
                leitorAut.Close()

                leitorAut = comandoAut.ExecuteReader() 'leio com data reader

                ' Each row becomes one 164-byte record: two ID bytes, 80 two-byte program values
                ' and two closing bytes. The file is therefore 2 + 164 × rows bytes long.
                While leitorAut.Read()

                    ReceptorID = leitorAut.GetString(0) 'ID do Receptor
                    ' Columns 3 to 82, 80 in all, each hold one program flag; the loop ends once i
                    ' passes 82.
                    i = 3

                    Do
                        TotalGrid(j) = leitorAut.GetString(i)
                        ' Example with ID "5": "S" stores 5 (&H0005), "N" stores 5 Or 32768 =
                        ' 32773 (&H8005), and anything else stores 0. The ID is a string here, and
                        ' Or converts it to a number.
                        Select Case TotalGrid(j)
                            Case "S"
                                TotalGrid(j) = ReceptorID
                            Case "N"
                                TotalGrid(j) = ReceptorID Or 32768
                            Case Else
                                TotalGrid(j) = 0
                        End Select
                        j = j + 1
                        Application.DoEvents()
                        i = i + 1
                    Loop Until (i > 82)

                    Application.DoEvents()

                    ' Fills ByteEmm(2) and ByteEmm(3) with the ID, high byte first.
                    Call IDdosReceptores(ReceptorID) 'Prepara os bytes da IDReceptor para o arquivo

                    ByteArq.WriteByte(ByteEmm(2))
                    ByteArq.WriteByte(ByteEmm(3))

                    ' The collecting loop left j at 80, so it is reset before the same 80 slots
                    ' are written.
                    j = 0

                    Do
                        Call TrataStatusPrograma(TotalGrid(j))

                        ByteArq.WriteByte(ByteEmm(4))
                        ByteArq.WriteByte(ByteEmm(5))

                        j = j + 1

                    Loop Until j > 79

                    j = 0

                    Application.DoEvents()

                    ReceptorID = ""

                    ' Every record ends with the two constant bytes 0 and &H53.
                    ByteArq.WriteByte(0)
                    ByteArq.WriteByte(&H53)

                End While
            Finally
                ' If reading fails, EMM.bin stays truncated or partly written, and the exception
                ' continues to the caller after these closes.
                ByteArq.Close()
                If leitorAut IsNot Nothing Then leitorAut.Close()
                conexaoBD.Close()
            End Try

        End With
    End Sub

    Private Sub NumeroDeReceptores(ByVal Numero)

        ' Splits a value into high and low bytes by counting its hex digits. Example: 300 is
        ' "12C", three digits, giving &H1 and &H2C, and 10 is "A", giving 0 and &H0A. Values above
        ' 65535 or below zero match no case and leave both bytes unchanged.
        Select Case Len(Hex(Numero))
            Case Is = 1
                ByteEmm(0) = 0
                ByteEmm(1) = Val("&H" & Mid(Hex(Numero), 1, 1))
            Case Is = 2
                ByteEmm(0) = 0
                ByteEmm(1) = Val("&H" & Mid(Hex(Numero), 1, 2))
            Case Is = 3
                ByteEmm(0) = Val("&H" & Mid(Hex(Numero), 1, 1))
                ByteEmm(1) = Val("&H" & Mid(Hex(Numero), 2, 2))
            Case Is = 4
                ByteEmm(0) = Val("&H" & Mid(Hex(Numero), 1, 2))
                ByteEmm(1) = Val("&H" & Mid(Hex(Numero), 3, 2))
        End Select
    End Sub

    Private Sub IDdosReceptores(ByVal ID)

        ' Same split as NumeroDeReceptores, into ByteEmm(2) and ByteEmm(3). Example: ID 1000 is
        ' "3E8", giving &H03 and &HE8.
        Select Case Len(Hex(ID))
            Case Is = 1
                ByteEmm(2) = 0
                ByteEmm(3) = Val("&H" & Mid(Hex(ID), 1, 1))
            Case Is = 2
                ByteEmm(2) = 0
                ByteEmm(3) = Val("&H" & Mid(Hex(ID), 1, 2))
            Case Is = 3
                ByteEmm(2) = Val("&H" & Mid(Hex(ID), 1, 1))
                ByteEmm(3) = Val("&H" & Mid(Hex(ID), 2, 2))
            Case Is = 4
                ByteEmm(2) = Val("&H" & Mid(Hex(ID), 1, 2))
                ByteEmm(3) = Val("&H" & Mid(Hex(ID), 3, 2))
        End Select
    End Sub

    Private Sub TrataStatusPrograma(ByVal stsPrograma)

        ' Same split for one program value, into ByteEmm(4) and ByteEmm(5). Example: 32773 is
        ' "8005", giving &H80 and &H05, and 0 is "0", giving 0 and 0.
        Select Case Len(Hex(stsPrograma))
            Case Is = 1
                ByteEmm(4) = 0
                ByteEmm(5) = Val("&H" & Mid(Hex(stsPrograma), 1, 1))
            Case Is = 2
                ByteEmm(4) = 0
                ByteEmm(5) = Val("&H" & Mid(Hex(stsPrograma), 1, 2))
            Case Is = 3
                ByteEmm(4) = Val("&H" & Mid(Hex(stsPrograma), 1, 1))
                ByteEmm(5) = Val("&H" & Mid(Hex(stsPrograma), 2, 2))
            Case Is = 4
                ByteEmm(4) = Val("&H" & Mid(Hex(stsPrograma), 1, 2))
                ByteEmm(5) = Val("&H" & Mid(Hex(stsPrograma), 3, 2))
        End Select
    End Sub

    Private Sub DataGrid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyUp
        ' With an empty grid CurrentRow is Nothing, so the index stays 0. The copies then fail and
        ' are skipped, and the fields keep their text.
        On Error GoTo ErrorHandler
        Dim qtdLinhas As Integer
        Dim intLinhaAtual As Integer

        With Me
            qtdLinhas = .DataGrid.Rows.Count()
            intLinhaAtual = .DataGrid.CurrentRow.Index

            .txtIDReceptor.Text = .DataGrid.Item(0, intLinhaAtual).Value
            .cmbStatus.Text = .DataGrid.Item(1, intLinhaAtual).Value
            .txtPartNumber.Text = .DataGrid.Item(2, intLinhaAtual).Value
            .txtVersaoHW.Text = .DataGrid.Item(3, intLinhaAtual).Value
            .txtVersaoSW.Text = .DataGrid.Item(4, intLinhaAtual).Value

            ' Buttons are only switched on here, never off, so on row 0 they keep their previous
            ' state. A real row's index is always below qtdLinhas, so only the > 0 test decides.
            If (intLinhaAtual < qtdLinhas And intLinhaAtual > 0) Then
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

    Private Sub DataGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid.MouseUp
        ' Same copy as DataGrid_KeyUp, so a mouse click shows the row it made current.
        On Error GoTo ErrorHandler

        Dim qtdLinhas As Integer
        Dim intLinhaAtual As Integer

        With Me
            qtdLinhas = .DataGrid.Rows.Count()
            intLinhaAtual = .DataGrid.CurrentRow.Index

            .txtIDReceptor.Text = .DataGrid.Item(0, intLinhaAtual).Value
            .cmbStatus.Text = .DataGrid.Item(1, intLinhaAtual).Value
            .txtPartNumber.Text = .DataGrid.Item(2, intLinhaAtual).Value
            .txtVersaoHW.Text = .DataGrid.Item(3, intLinhaAtual).Value
            .txtVersaoSW.Text = .DataGrid.Item(4, intLinhaAtual).Value

            If (intLinhaAtual < qtdLinhas And intLinhaAtual > 0) Then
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

    Private Sub cmdProximo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdProximo.Click

        On Error GoTo ErrorHandler
        Dim intLinhaAtual As Integer
        Dim LinhaMax As Integer

        With Me

            LinhaMax = Me.DataGrid.CurrentRow.Index

            ' Moves only when a next row exists; at the last row this click disables Proximo and
            ' Fim instead. Example with 3 rows: from index 1 the grid moves to 2 with all buttons
            ' on, and only a further click disables them.
            If (LinhaMax < (.DataGrid.Rows.Count - 1)) Then
                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                .DataGrid.CurrentCell = .DataGrid.Rows.Item(LinhaMax + 1).Cells(0)

                intLinhaAtual = .DataGrid.CurrentRow.Index

                .txtIDReceptor.Text = .DataGrid.Item(0, intLinhaAtual).Value
                .cmbStatus.Text = .DataGrid.Item(1, intLinhaAtual).Value
                .txtPartNumber.Text = .DataGrid.Item(2, intLinhaAtual).Value
                .txtVersaoHW.Text = .DataGrid.Item(3, intLinhaAtual).Value
                .txtVersaoSW.Text = .DataGrid.Item(4, intLinhaAtual).Value
            Else
                .cmdProximo.Enabled = False
                .cmdFim.Enabled = False
            End If

        End With
        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub cmdAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        On Error GoTo ErrorHandler

        Dim LinAtual As Integer

        With Me

            LinAtual = Me.DataGrid.CurrentRow.Index

            ' Mirror of cmdProximo: at row 0 the click disables Anterior and Inicio instead of
            ' moving.
            If (LinAtual > 0) Then
                .cmdInicio.Enabled = True
                .cmdAnterior.Enabled = True
                .cmdProximo.Enabled = True
                .cmdFim.Enabled = True

                .DataGrid.CurrentCell = .DataGrid.Rows.Item(LinAtual - 1).Cells(0)
                Dim LinhaAtual As Integer

                LinhaAtual = .DataGrid.CurrentRow.Index

                .txtIDReceptor.Text = .DataGrid.Item(0, LinhaAtual).Value
                .cmbStatus.Text = .DataGrid.Item(1, LinhaAtual).Value
                .txtPartNumber.Text = .DataGrid.Item(2, LinhaAtual).Value
                .txtVersaoHW.Text = .DataGrid.Item(3, LinhaAtual).Value
                .txtVersaoSW.Text = .DataGrid.Item(4, LinhaAtual).Value

            Else
                .cmdAnterior.Enabled = False
                .cmdInicio.Enabled = False
            End If


        End With

        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub cmdFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFim.Click

        On Error GoTo ErrorHandler
        Dim UltimaLinha As Integer


        With Me
            .cmdInicio.Enabled = True
            .cmdAnterior.Enabled = True

            .cmdProximo.Enabled = False
            .cmdFim.Enabled = False

            ' With an empty grid this gives -1. The row lookup then fails and Resume Next skips
            ' the copies, while the buttons set above keep their new state.
            UltimaLinha = .DataGrid.Rows.Count - 1
            .DataGrid.CurrentCell = .DataGrid.Rows.Item(UltimaLinha).Cells(0)

            .txtIDReceptor.Text = .DataGrid.Item(0, UltimaLinha).Value
            .cmbStatus.Text = .DataGrid.Item(1, UltimaLinha).Value
            .txtPartNumber.Text = .DataGrid.Item(2, UltimaLinha).Value
            .txtVersaoHW.Text = .DataGrid.Item(3, UltimaLinha).Value
            .txtVersaoSW.Text = .DataGrid.Item(4, UltimaLinha).Value

        End With

        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub cmdInicio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInicio.Click
        On Error GoTo ErrorHandler

        Dim PrimeiraLinha As Integer

        With Me

            .cmdInicio.Enabled = False
            .cmdAnterior.Enabled = False

            .cmdProximo.Enabled = True
            .cmdFim.Enabled = True

            PrimeiraLinha = 0
            ' cmdSalvar also calls this after each refill. With an empty grid the lookups fail and
            ' are skipped, but the buttons above are still set.
            .DataGrid.CurrentCell = .DataGrid.Rows.Item(PrimeiraLinha).Cells(0)

            .txtIDReceptor.Text = .DataGrid.Item(0, PrimeiraLinha).Value
            .cmbStatus.Text = .DataGrid.Item(1, PrimeiraLinha).Value
            .txtPartNumber.Text = .DataGrid.Item(2, PrimeiraLinha).Value
            .txtVersaoHW.Text = .DataGrid.Item(3, PrimeiraLinha).Value
            .txtVersaoSW.Text = .DataGrid.Item(4, PrimeiraLinha).Value

        End With

        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub tmrFlagReceptores_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFlagReceptores.Tick
        On Error GoTo ErrorHandler

        ' The timer is on only during the wait loops. A failed delete is skipped and the next tick
        ' tries again, so the loop waits until FLAG is gone.
        If System.IO.File.Exists("C:\NetProg\FLAG") Then
            System.IO.File.Delete("C:\NetProg\FLAG")
        End If

        Exit Sub

ErrorHandler:
        Resume Next
    End Sub

    Private Sub DataGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid.CellContentClick

    End Sub
End Class
