Imports System.IO
Imports Xunit
Imports Gerenciamento_BD
Imports Gerenciamento_BD.My

''' <summary>The screens that MDIform's toolbar opens, each driven as a user drives it.</summary>
Public Class TelasTestes
    Implements IDisposable

    Public Sub New()
        NovaPasta()
        Limpar()
        Sql("insert into NOME_SENHA values ('adm', 's3', 'FULL')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GerenciamentoBDTestes.Fechar()
    End Sub

    ''' <summary>Logs in and opens a screen from the toolbar.</summary>
    Private Function Abrir(Of T As Form)(ByVal botao As Func(Of MDIform, ToolStripButton)) As T
        Dim mdi As MDIform = GerenciamentoBDTestes.Entrar("adm", "s3")
        botao(mdi).PerformClick()
        Return DirectCast(mdi.MdiChildren.Single(), T)
    End Function

    Private Shared Sub Clicar(ByVal grade As DataGridView, ByVal linha As Integer)
        grade.CurrentCell = grade.Rows(linha).Cells(0)
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grade, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ' ---------------------------------------------------------------- Receptores

    Private Shared Function Receptor(ByVal tela As frmReceptores) As String
        Return String.Join("|", tela.txtIDReceptor.Text, tela.cmbStatus.Text, tela.txtPartNumber.Text, tela.txtVersaoHW.Text, tela.txtVersaoSW.Text)
    End Function

    <Fact>
    Public Sub Receptores_ListaENavega()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (0, 'P0', 'h', 's', 'VIVO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (30, 'P30', '', 'null', 'MORTO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (20, 'P20', 'h2', 's2', 'VIVO')",
            "insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (10, 'P10', 'h1', 's1', 'VIVO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        Assert.Equal(3, tela.DataGrid.Rows.Count)
        Assert.Equal("10|VIVO|P10|h1|s1", Receptor(tela))
        tela.cmdFim.PerformClick()
        Assert.Equal("30|MORTO|P30|-|-", Receptor(tela))
        tela.cmdAnterior.PerformClick()
        Assert.Equal("20|VIVO|P20|h2|s2", Receptor(tela))
        tela.cmdInicio.PerformClick()
        tela.cmdProximo.PerformClick()
        Assert.Equal("20|VIVO|P20|h2|s2", Receptor(tela))
        Clicar(tela.DataGrid, 2)
        Assert.Equal("30|MORTO|P30|-|-", Receptor(tela))
    End Sub

    <Fact>
    Public Sub Receptores_Adicionar_VivoGanhaAssinanteEAutorizacao_MortoSoOReceptor_EGeraEMMEFlag()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (300, '300', '-', '-', 'VIVO')",
            "insert into AUTORIZACOES (ID_RECEPTOR, PACOTE, PROGRAMA01, PROGRAMA02, PROGRAMA03) values (300, '0', 'S', 'N', 'X')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        tela.cmdAdicionar.PerformClick()
        tela.txtIDReceptor.Text = "5"
        tela.txtVersaoHW.Text = "1.0"
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"5||5|1.0|-|||VIVO", "300||300|-|-|||VIVO"}, Linhas("select * from RECEPTORES order by ID_RECEPTOR"))
        Assert.Equal({"5|Favor completar o cadastro!"}, Linhas("select ID_RECEPTOR, NOME from ASSINANTES"))
        Assert.Equal({"5|0", "300|0"}, Linhas("select ID_RECEPTOR, PACOTE from AUTORIZACOES order by ID_RECEPTOR"))
        Assert.True(File.Exists("C:\NetProg\FLAG"))

        ' 2 bytes of count, then per row the id, 80 words and 00 53: "S" gives the id, "N" the id
        ' with bit 15 set, anything else 0.
        Dim emm As Byte() = File.ReadAllBytes("C:\Netprog\EMM.bin")
        Assert.Equal(2 + 2 * 164, emm.Length)
        Assert.Equal(New Byte() {0, 2, 0, 5}, emm.Take(4))
        Assert.Equal(New Byte() {&H80, 5}, emm.Skip(4).Take(2))
        Assert.Equal(New Byte() {1, &H2C, 1, &H2C, &H81, &H2C, 0, 0}, emm.Skip(166).Take(8))
        Assert.Equal(New Byte() {0, &H53}, emm.Skip(164).Take(2))

        tela.cmdAdicionar.PerformClick()
        tela.txtIDReceptor.Text = "6"
        tela.cmbStatus.Text = "MORTO"
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"5", "6", "300"}, Linhas("select ID_RECEPTOR from RECEPTORES order by ID_RECEPTOR"))
        Assert.Equal(1, Linhas("select * from ASSINANTES").Count)
        Assert.Equal(3, tela.DataGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub Receptores_Adicionar_SemIdOuRepetido_Avisa()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (7, '7', '-', '-', 'MORTO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        Using dialogos As New Dialogos
            tela.cmdAdicionar.PerformClick()
            tela.cmdSalvar.PerformClick()
            Assert.Equal("Favor preencher o campo [ID].", dialogos.Textos.First())
            dialogos.Textos.Clear()
            tela.cmdAdicionar.PerformClick()
            tela.txtIDReceptor.Text = "7"
            tela.cmdSalvar.PerformClick()
            Assert.Equal({"O número do ID já está cadastrado no Banco de Dados. Por favor digite outro."}, dialogos.Textos)
        End Using
        Assert.Equal({"7|MORTO"}, Linhas("select ID_RECEPTOR, STATUS from RECEPTORES"))
    End Sub

    <Fact>
    Public Sub Receptores_Editar_VivoAtualizaEAcrescenta_MortoAtualizaEApagaOsVinculos()
        Sql("insert into RECEPTORES (ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS) values (8, '8', '-', '-', 'MORTO')")
        Dim tela = Abrir(Of frmReceptores)(Function(m) m.cmdReceptores)
        tela.cmdEditar.PerformClick()
        tela.cmbStatus.Text = "VIVO"
        tela.txtVersaoSW.Text = "2.1"
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"8|8|-|2.1|VIVO"}, Linhas("select ID_RECEPTOR, PART_NUMBER, VERSAO_HW, VERSAO_SW, STATUS from RECEPTORES"))
        Assert.Single(Linhas("select * from ASSINANTES where ID_RECEPTOR = 8"))
        Assert.Single(Linhas("select * from AUTORIZACOES where ID_RECEPTOR = 8"))

        Sql("insert into GRP_X_RCP values (1, 8)", "insert into MENSAGENS values (8)")
        tela.DataGrid.CurrentCell = tela.DataGrid.Rows(0).Cells(0)
        tela.cmdEditar.PerformClick()
        tela.cmbStatus.Text = "MORTO"
        tela.cmdSalvar.PerformClick()
        Assert.Equal({"8|MORTO"}, Linhas("select ID_RECEPTOR, STATUS from RECEPTORES"))
        For Each tabela As String In {"ASSINANTES", "AUTORIZACOES", "GRP_X_RCP", "MENSAGENS"}
            Assert.Empty(Linhas("select * from " & tabela))
        Next
    End Sub
End Class
