Imports System.IO
Imports Xunit
Imports Gerenciamento_BD
Imports Gerenciamento_BD.My

''' <summary>The screens that MDIform's toolbar opens, each driven as a user drives it.</summary>
Public Class TelasTestes
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for every Fact, so this constructor runs
    ''' GerenciamentoBDTestes.Preparar before each test, and Dispose below runs
    ''' GerenciamentoBDTestes.Fechar after it.
    ''' </summary>
    Public Sub New()
        GerenciamentoBDTestes.Preparar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GerenciamentoBDTestes.Fechar()
    End Sub

    ''' <summary>Logs in and opens a screen from the toolbar.</summary>
    Private Function Abrir(Of T As Form)(ByVal botao As Func(Of MDIform, ToolStripButton)) As T
        ' Logs in as "adm" with "s3" and gets the MDI parent. The caller's selector picks the
        ' toolbar button, so one helper opens every screen.
        Dim mdi As MDIform = GerenciamentoBDTestes.Entrar("adm", "s3")
        botao(mdi).PerformClick()
        ' Single() throws unless exactly one MDI child is open, so a click that opens no form, or
        ' more than one, fails here. The DirectCast fails if the child is not a T.
        Return DirectCast(mdi.MdiChildren.Single(), T)
    End Function

    Private Shared Sub Clicar(ByVal grade As DataGridView, ByVal linha As Integer)
        ' Moves the grid's current cell to the requested row before the left-button mouse-up at
        ' (5,5) is raised. The tests that call Clicar then expect the form fields to show that
        ' row.
        grade.CurrentCell = grade.Rows(linha).Cells(0)
        Disparar(grade, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ' ---------------------------------------------------------------- Receptores

    Private Shared Function Receptor(ByVal tela As frmReceptores) As String
        ' Joins the ID, status, part number and both versions with "|", so one string comparison
        ' checks the whole record shown.
        Return String.Join("|", tela.txtIDReceptor.Text, tela.cmbStatus.Text, tela.txtPartNumber.Text, tela.txtVersaoHW.Text, tela.txtVersaoSW.Text)
    End Function

    <Fact>
    Public Sub Receptores_ListaENavega()
        ' The rows are inserted out of ID order. Row 30 stores an empty hardware version and the
        ' text 'null' as its software version.
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (0, 'P0', 'h', 's', 'VIVO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (30, 'P30', '', 'null', 'MORTO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (20, 'P20', 'h2', 's2', 'VIVO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (10, 'P10', 'h1', 's1', 'VIVO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        ' Four rows are inserted but only three are listed, because the row with ID_RECEPTOR 0 is
        ' left out of the grid.
        Assert.Equal(3, tela.DataGrid.Rows.Count)
        ' The first record shown is 10, the lowest listed ID, even though it was inserted last.
        Assert.Equal("10|VIVO|P10|h1|s1", Receptor(tela))
        tela.cmdFim.PerformClick()
        ' The empty hardware version and the stored 'null' text both display as "-".
        Assert.Equal("30|MORTO|P30|-|-", Receptor(tela))
        tela.cmdAnterior.PerformClick()
        Assert.Equal("20|VIVO|P20|h2|s2", Receptor(tela))
        tela.cmdInicio.PerformClick()
        ' Inicio followed by Proximo lands on the second row (20), so Proximo steps from the first
        ' record rather than from the last one shown.
        tela.cmdProximo.PerformClick()
        Assert.Equal("20|VIVO|P20|h2|s2", Receptor(tela))
        ' Row index 2 is the third listed row, ID 30.
        Clicar(tela.DataGrid, 2)
        Assert.Equal("30|MORTO|P30|-|-", Receptor(tela))
    End Sub

    <Fact>
    Public Sub Receptores_Adicionar_VivoGanhaAssinanteEAutorizacao_MortoSoOReceptor_EGeraEMMEFlag()
        ' Receptor 300 is VIVO with PROGRAMA01 'S', PROGRAMA02 'N' and PROGRAMA03 'X'. These three
        ' flags shape its block in EMM.bin below.
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (300, '300', '-', '-', 'VIVO')",
            "insert into AUTORIZACOES (ID_RECEPTOR, PACOTE, PROGRAMA01, PROGRAMA02, PROGRAMA03) values (300, '0', 'S', 'N', 'X')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        tela.cmdAdicionar.PerformClick()
        tela.txtIDReceptor.Text = "5"
        tela.txtVersaoHW.Text = "1.0"
        tela.cmdSalvar.PerformClick()
        ' Receptor 5's part number was left blank and is stored as its ID. Its empty software
        ' version is stored as "-".
        Assert.Equal({"5||5|1.0|-|||VIVO", "300||300|-|-|||VIVO"}, Linhas("select * from RECEPTORES order by ID_RECEPTOR"))
        ' Saving a VIVO receptor also creates its subscriber row with a placeholder name.
        Assert.Equal({"5|Favor completar o cadastro!"}, Linhas("select ID_RECEPTOR, NOME from ASSINANTES"))
        ' It also creates an authorisation row with PACOTE '0'.
        Assert.Equal({"5|0", "300|0"}, Linhas("select ID_RECEPTOR, PACOTE from AUTORIZACOES order by ID_RECEPTOR"))
        Assert.True(File.Exists("C:\NetProg\FLAG"))

        ' 2 bytes of count, then per row the id, 80 words and 00 53: "S" gives the id, "N" the id
        ' with bit 15 set, anything else 0.
        Dim emm As Byte() = File.ReadAllBytes("C:\Netprog\EMM.bin")
        ' Each block has a 2-byte id, 80 two-byte words and 00 53, which makes 164 bytes. Two
        ' receptors plus the 2-byte count gives 2 + 328 = 330 bytes.
        Assert.Equal(2 + 2 * 164, emm.Length)
        ' The count 0,2 and then receptor 5's id 0,5 are both written high byte first.
        Assert.Equal(New Byte() {0, 2, 0, 5}, emm.Take(4))
        ' Receptor 5's first program word is 0x8005, its id with bit 15 set.
        Assert.Equal(New Byte() {&H80, 5}, emm.Skip(4).Take(2))
        ' Offset 166 = 2 + 164, the start of receptor 300's block. The id is 0x012C (300). 'S'
        ' gives 0x012C, 'N' gives 0x812C, and 'X' gives 0.
        Assert.Equal(New Byte() {1, &H2C, 1, &H2C, &H81, &H2C, 0, 0}, emm.Skip(166).Take(8))
        ' Bytes 164 and 165 end the first block with 00 53.
        Assert.Equal(New Byte() {0, &H53}, emm.Skip(164).Take(2))

        tela.cmdAdicionar.PerformClick()
        tela.txtIDReceptor.Text = "6"
        tela.cmbStatus.Text = "MORTO"
        ' This receptor is saved as MORTO.
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"5", "6", "300"}, Linhas("select ID_RECEPTOR from RECEPTORES order by ID_RECEPTOR"))
        ' The MORTO receptor is stored but gets no subscriber, so ASSINANTES still holds only
        ' receptor 5.
        Assert.Equal(1, Linhas("select * from ASSINANTES").Count)
        ' The grid is reloaded after the save and lists 5, 6 and 300.
        Assert.Equal(3, tela.DataGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub Receptores_Adicionar_SemIdOuRepetido_Avisa()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (7, '7', '-', '-', 'MORTO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        ' Messages raised inside this scope are collected in Textos. The list is cleared between
        ' attempts, so each assertion sees only that save's messages.
        Using dialogos As New Dialogos
            tela.cmdAdicionar.PerformClick()
            tela.cmdSalvar.PerformClick()
            ' Only the first message of the empty-ID save is checked.
            Assert.Equal("Favor preencher o campo [ID].", dialogos.Textos.First())
            dialogos.Textos.Clear()
            tela.cmdAdicionar.PerformClick()
            tela.txtIDReceptor.Text = "7"
            tela.cmdSalvar.PerformClick()
            Assert.Equal({"O número do ID já está cadastrado no Banco de Dados. Por favor digite outro."}, dialogos.Textos)
            dialogos.Textos.Clear()
            tela.cmdAdicionar.PerformClick()
            ' 40000 is above 32767, the largest Int16, and is refused with its own message.
            tela.txtIDReceptor.Text = "40000"
            tela.cmdSalvar.PerformClick()
            Assert.Equal({"O número do ID deve ser no máximo 32767."}, dialogos.Textos)
        End Using
        ' None of the three refused saves wrote a receptor, subscriber or authorisation.
        Assert.Equal({"7|MORTO"}, Linhas("select ID_RECEPTOR, STATUS from RECEPTORES"))
        Assert.Empty(Linhas("select * from ASSINANTES"))
        Assert.Empty(Linhas("select * from AUTORIZACOES"))
        ' EMM.bin still gets written, holding only a zero count.
        Assert.Equal(New Byte() {0, 0}, File.ReadAllBytes("C:\Netprog\EMM.bin"))
    End Sub

    <Fact>
    Public Sub Receptores_Editar_VivoAtualizaEAcrescenta_MortoAtualizaEApagaOsVinculos_ONovoSalvarNoRegistroMostrado()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (4, '4', '-', '-', 'VIVO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (8, '8', '-', '-', 'MORTO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        ' Fim selects receptor 8, the MORTO one, which has no subscriber or authorisation row.
        tela.cmdFim.PerformClick()
        tela.cmdEditar.PerformClick()
        tela.cmbStatus.Text = "VIVO"
        tela.txtVersaoSW.Text = "2.1"
        tela.cmdSalvar.PerformClick()
        ' Switching 8 to VIVO updates its row and also creates its subscriber and authorisation
        ' rows, as adding a VIVO receptor does.
        Assert.Equal({"4|4|-|-|VIVO", "8|8|-|2.1|VIVO"}, Linhas("select ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS from RECEPTORES order by ID_RECEPTOR"))
        Assert.Equal({"8"}, Linhas("select ID_RECEPTOR from ASSINANTES"))
        Assert.Equal({"8"}, Linhas("select ID_RECEPTOR from AUTORIZACOES"))

        ' These links for receptor 4 are written straight to the database after the screen has
        ' loaded.
        Sql("insert into GRP_X_RCP values (1, 4)", "insert into MENSAGENS values (4)", "insert into AUTORIZACOES (ID_RECEPTOR, PACOTE) values (4, '0')")
        ' After the save the screen shows receptor 4, the first record, so the next Editar acts on
        ' that record rather than on the one just saved.
        Assert.Equal("4|VIVO|4|-|-", Receptor(tela))
        tela.cmdEditar.PerformClick()
        tela.cmbStatus.Text = "MORTO"
        tela.cmdSalvar.PerformClick()
        ' Switching 4 to MORTO keeps its receptor row. Its authorisation, group membership and
        ' message rows are deleted, while receptor 8's rows stay.
        Assert.Equal({"4|4|-|-|MORTO", "8|8|-|2.1|VIVO"}, Linhas("select ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS from RECEPTORES order by ID_RECEPTOR"))
        Assert.Equal({"8"}, Linhas("select ID_RECEPTOR from ASSINANTES"))
        Assert.Equal({"8"}, Linhas("select ID_RECEPTOR from AUTORIZACOES"))
        Assert.Empty(Linhas("select * from GRP_X_RCP"))
        Assert.Empty(Linhas("select * from MENSAGENS"))
    End Sub
    ' ---------------------------------------------------------------- Grupos

    <Fact>
    Public Sub Grupos_ListaEmOrdemENavega()
        Sql("insert into GRUPOS values (3, 'C')", "insert into GRUPOS values (1, 'A')", "insert into GRUPOS values (2, 'B')")
        Dim tela = Abrir(Of frmGrupos)(Function(m) m.cmdGrupos)
        ' Groups inserted as 3, 1, 2 are shown starting with number 1.
        Assert.Equal("1|A", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        tela.cmdFim.PerformClick()
        Assert.Equal("3|C", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        tela.cmdAnterior.PerformClick()
        Assert.Equal("2|B", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        tela.cmdInicio.PerformClick()
        tela.cmdProximo.PerformClick()
        Assert.Equal("2|B", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        ' Row index 2 is group 3.
        Clicar(tela.DataGrid, 2)
        Assert.Equal("3|C", tela.txtNumero.Text & "|" & tela.txtNome.Text)
    End Sub

    <Fact>
    Public Sub Grupos_Adicionar_EAvisosDeCampoVazioENumeroRepetido()
        Sql("insert into GRUPOS values (1, 'A')")
        Dim tela = Abrir(Of frmGrupos)(Function(m) m.cmdGrupos)
        Using dialogos As New Dialogos
            ' The attempts are an empty number, an empty name, the duplicate number 1, and the
            ' valid 2 "B". Only the first three raise a message.
            For Each par In {({"", "X"}), ({"9", ""}), ({"1", "Y"}), ({"2", "B"})}
                tela.cmdAdicionar.PerformClick()
                tela.txtNumero.Text = par(0)
                tela.txtNome.Text = par(1)
                tela.cmdSalvar.PerformClick()
            Next
            Assert.Equal({"Favor preencher o campo [Numero].", "Favor preencher o campo [Nome].",
                          "O número do Grupo já está cadastrado no Banco de Dados. Por favor digite outro."}, dialogos.Textos)
        End Using
        ' Only the valid attempt reached the table, and the grid was reloaded with it.
        Assert.Equal({"1|A", "2|B"}, Linhas("select * from GRUPOS order by GRUPO"))
        Assert.Equal(2, tela.DataGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub Grupos_Editar_RenumeraGrupoEMembros_Remover_EApagaComOsMembros_ONovoSalvarNoRegistroMostrado()
        Sql("insert into GRUPOS values (1, 'A')", "insert into GRUPOS values (2, 'B')", "insert into GRP_X_RCP values (1, 10)", "insert into GRP_X_RCP values (2, 20)")
        Dim tela = Abrir(Of frmGrupos)(Function(m) m.cmdGrupos)
        tela.cmdFim.PerformClick()
        tela.cmdEditar.PerformClick()
        tela.txtNumero.Text = "5"
        tela.txtNome.Text = "Novo"
        ' Renumbering group 2 to 5 also moves its member row (receptor 20) to group 5, while group
        ' 1's member stays.
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"1|A", "5|Novo"}, Linhas("select * from GRUPOS order by GRUPO"))
        Assert.Equal({"1|10", "5|20"}, Linhas("select * from GRP_X_RCP order by GRUPO"))

        ' After the save the screen shows group 1, so the next edit acts on it.
        Assert.Equal("1|A", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        Using dialogos As New Dialogos
            tela.cmdEditar.PerformClick()
            tela.txtNumero.Text = "5"
            ' Renumbering group 1 to the existing 5 fails with a message, and both tables stay as
            ' they were.
            tela.cmdSalvar.PerformClick()
            Assert.StartsWith("O Grupo não foi salvo.", dialogos.Textos.Single())
        End Using
        Assert.Equal({"1|A", "5|Novo"}, Linhas("select * from GRUPOS order by GRUPO"))
        Assert.Equal({"1|10", "5|20"}, Linhas("select * from GRP_X_RCP order by GRUPO"))

        tela.cmdEditar.PerformClick()
        ' With "-" as the number, group 1 keeps its number and only its name changes to "Outro".
        tela.txtNumero.Text = "-"
        tela.txtNome.Text = "Outro"
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"1|Outro", "5|Novo"}, Linhas("select * from GRUPOS order by GRUPO"))

        tela.cmdEditar.PerformClick()
        tela.cmdCancelar.PerformClick()
        ' Cancelar returns the screen to browsing: Editar and Remover enabled, Salvar and the
        ' number field disabled.
        Assert.True(tela.cmdEditar.Enabled And tela.cmdRemover.Enabled And Not tela.cmdSalvar.Enabled And Not tela.txtNumero.Enabled)

        ' With Recusar set, the confirmation is declined. The assertions after it show nothing
        ' deleted and group 1 still displayed.
        Using dialogos As New Dialogos With {.Recusar = True}
            tela.cmdRemover.PerformClick()
            Assert.Equal({"Deseja realmente excluir o programa?"}, dialogos.Textos)
        End Using
        Assert.Equal(2, Linhas("select * from GRUPOS").Count)
        Assert.Equal("1|Outro", tela.txtNumero.Text & "|" & tela.txtNome.Text)
        Using New Dialogos
            ' Accepting the confirmation deletes group 1 together with its member row.
            tela.cmdRemover.PerformClick()
        End Using
        Assert.Equal({"5|Novo"}, Linhas("select * from GRUPOS"))
        Assert.Equal({"5|20"}, Linhas("select * from GRP_X_RCP"))
    End Sub

    ' ---------------------------------------------------------------- Grp x Rcp

    <Fact>
    Public Sub GrpRcp_ListaMembrosDoGrupoEscolhido_ESalvarIncluiMarcadosEExcluiDesmarcados()
        ' Groups 1 and 3 each have one member, and receptors 10, 20 and 30 are subscribers.
        Sql("insert into GRUPOS values (1, 'A')", "insert into GRUPOS values (3, 'B')", "insert into GRP_X_RCP values (3, 20)", "insert into GRP_X_RCP values (1, 10)")
        For Each id As String In {"10", "20", "30"}
            Sql("insert into ASSINANTES (ID_RECEPTOR, NOME) values (" & id & ", 'n')")
        Next
        Dim tela = Abrir(Of frmGrpRcp)(Function(m) m.cmdGrpRcp)
        ' The combo lists group names, not numbers.
        Assert.Equal({"A", "B"}, tela.ComboGrupos.Items.Cast(Of String)())
        ' Choosing "B" (group 3) lists every subscriber ID and checks only its member, 20.
        tela.ComboGrupos.SelectedIndex = 1
        Assert.Equal({"10", "20", "30"}, tela.chkListID.Items.Cast(Of String)())
        Assert.Equal({"20"}, tela.chkListID.CheckedItems.Cast(Of String)())

        tela.cmdEditar.PerformClick()
        ' The select-all checkbox is clicked after Editar, checking all three IDs.
        Disparar(tela.chkMarcaTodosIds, "OnClick", EventArgs.Empty)
        Assert.Equal(3, tela.chkListID.CheckedItems.Count)
        ' Index 1 is receptor 20.
        tela.chkListID.SetItemChecked(1, False)
        tela.cmdSalvar.PerformClick()
        ' Saving adds the newly checked IDs 10 and 30 to group 3 and deletes the unchecked 20.
        ' Group 1's row is untouched.
        Assert.Equal({"1|10", "3|10", "3|30"}, Linhas("select * from GRP_X_RCP order by GRUPO, ID_RECEPTOR"))

        tela.cmdEditar.PerformClick()
        tela.chkListID.SetItemChecked(1, True)
        ' Cancelar discards the check on 20 made since Editar, so the list again matches what was
        ' saved.
        tela.cmdCancelar.PerformClick()
        Assert.True(tela.cmdEditar.Enabled And Not tela.cmdSalvar.Enabled And Not tela.chkListID.Enabled)
        Assert.Equal({"10", "30"}, tela.chkListID.CheckedItems.Cast(Of String)())
    End Sub

    ' ---------------------------------------------------------------- Assinantes

    Private Shared Function Assinante(ByVal tela As frmAssinantes) As String
        With tela
            ' Sixteen fields joined with "|", in the same order as the expected strings below.
            Return String.Join("|", .txtID.Text, .txtNome.Text, .cmbFISJUR.Text, .txtRG.Text, .txtCPFCNPJ.Text, .txtEndereco.Text, .txtNumero.Text, .txtComplemento.Text,
                               .txtBairro.Text, .txtCidade.Text, .cmbEstado.Text, .txtCEP.Text, .txtTelefone.Text, .txtFax.Text, .txtCelular.Text, .txtObservacoes.Text)
        End With
    End Function

    Private Shared Sub InserirAssinantes()
        ' Three subscribers, ID 0 among them. Ana's state is '??' and Bia's person type is 'J'.
        Sql("insert into ASSINANTES values (0, 'Zero', 'r', 'c', null, null, 'e', 'n', 'co', 'b', 'ci', 'SP', 'cep', 't', 'f', 'ce', null, null, null, 'o', 'F')",
            "insert into ASSINANTES values (11, 'Ana', 'r1', 'c1', '2020-01-01', null, 'Rua 1', '10', 'ap', 'B1', 'C1', '??', '11111-111', '(11) 1111-1111', '(11) 2222-2222', '(11) 3333-3333', null, null, null, 'o1', 'F')",
            "insert into ASSINANTES values (12, 'Bia', 'r2', 'c2', '2020-01-01', null, 'Rua 2', '20', 'cs', 'B2', 'C2', 'RJ', '22222-222', '(22) 1111-1111', '(22) 2222-2222', '(22) 3333-3333', null, null, null, 'o2', 'J')")
    End Sub

    <Fact>
    Public Sub Assinantes_ListaNavegaEPesquisa()
        InserirAssinantes()
        Dim tela = Abrir(Of frmAssinantes)(Function(m) m.cmdAssinantes)
        ' ID 0 is left out of the initial listing, which has two rows of 16 columns.
        Assert.Equal(2, tela.DataGrid.Rows.Count)
        Assert.Equal(16, tela.DataGrid.ColumnCount)
        ' The state '??' shows as an empty combo text.
        Assert.Equal("11|Ana|F|r1|c1|Rua 1|10|ap|B1|C1||11111-111|(11) 1111-1111|(11) 2222-2222|(11) 3333-3333|o1", Assinante(tela))
        tela.cmdFim.PerformClick()
        Assert.Equal("12|Bia|J|r2|c2|Rua 2|20|cs|B2|C2|RJ|22222-222|(22) 1111-1111|(22) 2222-2222|(22) 3333-3333|o2", Assinante(tela))
        tela.cmdAnterior.PerformClick()
        Assert.StartsWith("11|", Assinante(tela))
        tela.cmdProximo.PerformClick()
        Assert.StartsWith("12|", Assinante(tela))
        tela.cmdInicio.PerformClick()
        Assert.StartsWith("11|", Assinante(tela))
        Clicar(tela.DataGrid, 1)
        Assert.StartsWith("12|", Assinante(tela))

        ' Typing an ID filters the grid to that subscriber and loads it into the fields.
        tela.txtPesquisa.Text = "12"
        Assert.Equal(1, tela.DataGrid.Rows.Count)
        Assert.StartsWith("12|Bia", Assinante(tela))
        ' A search that finds nothing gives its connection back, so the next one reuses it.
        Dim conexoes = Function() CInt(Linhas("select count(*) from MON$ATTACHMENTS").Single())
        Dim antes As Integer = conexoes()
        For Each id As String In {"9", "99", "999"}
            tela.txtPesquisa.Text = id
            Assert.Equal(0, tela.DataGrid.Rows.Count)
        Next
        ' Three searches that find nothing may add at most one attachment in total.
        Assert.InRange(conexoes() - antes, 0, 1)
        tela.txtPesquisa.Text = ""
        ' Clearing the search lists all three subscribers, including ID 0, which the initial
        ' listing omits.
        Assert.Equal(3, tela.DataGrid.Rows.Count)
        ' Tecla reports True for a letter and False for a digit in the search box.
        Assert.True(Tecla(tela.txtPesquisa, "x"c))
        Assert.False(Tecla(tela.txtPesquisa, "7"c))
    End Sub

    <Fact>
    Public Sub Assinantes_EditarSalvar_CampoVazioMantemOValor_RGECPFViramTraco_ONovoSalvarNoRegistroMostrado()
        InserirAssinantes()
        Dim tela = Abrir(Of frmAssinantes)(Function(m) m.cmdAssinantes)
        ' Fim selects subscriber 12, Bia.
        tela.cmdFim.PerformClick()
        tela.cmdEditar.PerformClick()
        tela.txtNome.Text = "Bia Maria"
        tela.txtComplemento.Text = "bloco 2"
        tela.txtRG.Text = ""
        tela.txtCPFCNPJ.Text = ""
        tela.txtCidade.Text = ""
        tela.cmbEstado.Text = "MG"
        tela.txtCelular.Text = "(31) 9999-9999"
        tela.cmdSalvar.PerformClick()
        ' The emptied RG and CPF are stored as "-". The emptied city keeps its old value C2. The
        ' cellular field is saved to TELEFONE_COMERCIAL.
        Assert.Equal({"12|Bia Maria|-|-|Rua 2|20|bloco 2|B2|C2|MG|22222-222|(22) 1111-1111|(22) 2222-2222|(31) 9999-9999|o2|J"},
                     Linhas("select ID_RECEPTOR, NOME, RG, CPF, ENDERECO_RESIDENCIAL, NUMERO_RESIDENCIAL, COMPLEMENTO_RESIDENCIAL, BAIRRO_RESIDENCIAL, CIDADE_RESIDENCIAL, " &
                            "ESTADO_RESIDENCIAL, CEP_RESIDENCIAL, TELEFONE_RESIDENCIAL, FAX_RESIDENCIAL, TELEFONE_COMERCIAL, OBSERVACOES, PFPJ from ASSINANTES where ID_RECEPTOR = 12"))
        ' After saving, the screen is back in browse mode.
        Assert.True(tela.cmdEditar.Enabled And Not tela.cmdSalvar.Enabled)

        ' The screen now shows Ana (11), the first record, so the following edit changes her.
        Assert.StartsWith("11|Ana|", Assinante(tela))
        tela.cmdEditar.PerformClick()
        tela.txtObservacoes.Text = "nova"
        tela.cmdSalvar.PerformClick()
        ' Only Ana's observations changed. Subscribers 0 and 12 keep theirs.
        Assert.Equal({"0|Zero|o", "11|Ana|nova", "12|Bia Maria|o2"}, Linhas("select ID_RECEPTOR, NOME, OBSERVACOES from ASSINANTES order by ID_RECEPTOR"))

        tela.cmdEditar.PerformClick()
        tela.cmdCancelar.PerformClick()
        ' Cancelar leaves the screen browsing, with the name field locked.
        Assert.True(tela.cmdEditar.Enabled And Not tela.cmdSalvar.Enabled And Not tela.txtNome.Enabled)
    End Sub
End Class
