Imports System.IO
Imports Xunit
Imports Config_BD.My

''' <summary>
''' Tests of Config_BD's frmPrincipal against the shared test database. Every test calls NovaPasta
''' first, so each one reads its own ConfigBD.ini in a fresh working folder.
''' </summary>
Public Class ConfigBDTestes
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Limpar empties NOME_SENHA and the other tables
    ''' before every test runs.
    ''' </summary>
    Public Sub New()
        Limpar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My default form to Nothing disposes it. The next test then gets a new form,
        ' which repeats its startup reading.
        MyProject.Forms.frmPrincipal = Nothing
    End Sub

    ''' <summary>
    ''' Fills the path with the test database and then the Tlmkt, Tec and Full pairs, each name
    ''' before its password. The caller must pass at least six values.
    ''' </summary>
    Private Sub Preencher(ByVal ParamArray valores() As String)
        With MyProject.Forms.frmPrincipal
            .txtCaminhoBD.Text = CaminhoBD
            .txtNomeTlmkt.Text = valores(0) : .txtSenhaTlmkt.Text = valores(1)
            .txtNomeTec.Text = valores(2) : .txtSenhaTec.Text = valores(3)
            .txtNomeFull.Text = valores(4) : .txtSenhaFull.Text = valores(5)
        End With
    End Sub

    <Fact>
    Public Sub Inicio_PreencheCaminhoELoginsDoBanco()
        NovaPasta()
        ' There is one row per role, TLMKT, TECNICO and FULL, and the assertion expects each pair
        ' in the boxes of its role.
        Sql("insert into NOME_SENHA values ('tel', 's1', 'TLMKT')", "insert into NOME_SENHA values ('tec', 's2', 'TECNICO')",
            "insert into NOME_SENHA values ('adm', 's3', 'FULL')")
        MyProject.Forms.frmPrincipal.Show()
        With MyProject.Forms.frmPrincipal
            Assert.Equal(CaminhoBD, .txtCaminhoBD.Text)
            Assert.Equal({"tel", "s1", "tec", "s2", "adm", "s3"}, {.txtNomeTlmkt.Text, .txtSenhaTlmkt.Text, .txtNomeTec.Text, .txtSenhaTec.Text, .txtNomeFull.Text, .txtSenhaFull.Text})
        End With
    End Sub

    <Fact>
    Public Sub Inicio_SemPastaConfig_CriaAPastaEPedeOsCampos()
        NovaPasta(comIni:=False)
        ' Dialogos is started before Show, because the startup's message boxes are modal and
        ' nothing else would answer them.
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.Show()
            Assert.True(Directory.Exists("C:\Config"))
            ' Textos keeps the boxes in the order they opened, so the folder notice must come
            ' before the empty-fields warning.
            Assert.Equal({"O diretório [C:\Config] não foi encontrado. Um arquivo padrão será gerado.", "Favor preencher todos os campos."}, dialogos.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Salvar_GravaOCaminhoEInsereOuAtualizaOsTresLogins()
        NovaPasta()
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.Show()
            Preencher("tel", "s1", "tec", "s2", "adm", "s3")
            MyProject.Forms.frmPrincipal.btnSalvar.PerformClick()
            ' The first save inserts three rows. The second save, with new values, must leave
            ' exactly three rows, one per role.
            Assert.Equal({"tel|s1|TLMKT", "tec|s2|TECNICO", "adm|s3|FULL"}, Linhas("select * from NOME_SENHA"))
            Preencher("tel2", "t1", "tec2", "t2", "adm2", "t3")
            MyProject.Forms.frmPrincipal.btnSalvar.PerformClick()
            Assert.Equal({"tel2|t1|TLMKT", "tec2|t2|TECNICO", "adm2|t3|FULL"}, Linhas("select * from NOME_SENHA"))
            Assert.Equal("O arquivo foi salvo com sucesso!", dialogos.Textos.Last())
        End Using
        ' The INI must hold the path typed by Preencher, which is the test database.
        Assert.Contains("Caminho=" & CaminhoBD, File.ReadAllText("C:\Config\ConfigBD.ini"))
    End Sub

    <Fact>
    Public Sub Salvar_ComCampoVazio_AvisaENaoGrava()
        NovaPasta()
        File.WriteAllText("C:\Config\ConfigBD.ini", "[BD]" & vbLf & "Caminho=" & CaminhoBD & vbLf)
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.Show()
            ' Only the Tec password is empty. The whole save must still be refused, and the
            ' changed path "/outro.fdb" must not reach the INI.
            Preencher("tel", "s1", "tec", "", "adm", "s3")
            MyProject.Forms.frmPrincipal.txtCaminhoBD.Text = "/outro.fdb"
            MyProject.Forms.frmPrincipal.btnSalvar.PerformClick()
            Assert.Equal("Favor preencher todos os campos.", dialogos.Textos.Last())
        End Using
        Assert.Empty(Linhas("select * from NOME_SENHA"))
        Assert.DoesNotContain("outro", File.ReadAllText("C:\Config\ConfigBD.ini"))
    End Sub

    <Fact>
    Public Sub Salvar_ComBancoInexistente_AvisaENaoMudaOIni()
        NovaPasta()
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.Show()
            Preencher("tel", "s1", "tec", "s2", "adm", "s3")
            MyProject.Forms.frmPrincipal.txtCaminhoBD.Text = "/tmp/gerenciamentobd/nao-existe.fdb"
            MyProject.Forms.frmPrincipal.btnSalvar.PerformClick()
            ' A path to a database that does not exist must fail with this message, and the INI
            ' must keep the test database's path.
            Assert.StartsWith("Os dados não foram salvos.", dialogos.Textos.Last())
        End Using
        Assert.Contains("Caminho=" & CaminhoBD, File.ReadAllText("C:\Config\ConfigBD.ini"))
    End Sub

    <Fact>
    Public Sub Limpar_EsvaziaOsCampos()
        NovaPasta()
        ' This Dialogos covers only the startup. It is disposed before Limpar is clicked, so that
        ' click must open no box, since no one would answer it.
        Using New Dialogos
            MyProject.Forms.frmPrincipal.Show()
        End Using
        Preencher("tel", "s1", "tec", "s2", "adm", "s3")
        With MyProject.Forms.frmPrincipal
            .btnLimpar.PerformClick()
            Assert.All({ .txtCaminhoBD, .txtNomeTlmkt, .txtSenhaTlmkt, .txtNomeTec, .txtSenhaTec, .txtNomeFull, .txtSenhaFull}, Sub(t) Assert.Equal("", t.Text))
        End With
    End Sub
End Class
