Imports System.IO
Imports Xunit
Imports Gerenciamento_BD
Imports Gerenciamento_BD.My

''' <summary>GerenciamentoBD's start, login, toolbar and database menu.</summary>
Public Class GerenciamentoBDTestes
    Implements IDisposable

    ''' <summary>
    ''' Every test starts with a new folder, empty tables and a single login, adm / s3.
    ''' </summary>
    Public Sub New()
        Preparar()
    End Sub

    ''' <summary>A new working folder and an empty database whose one login is adm / s3.</summary>
    Public Shared Sub Preparar()
        NovaPasta()
        Limpar()
        Sql("insert into NOME_SENHA values ('adm', 's3', 'FULL')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dropping both default forms lets the next test's Iniciar build new ones, with MDIform
        ' hidden again.
        Fechar()
    End Sub

    ''' <summary>Starts the program as its MyApplication does: the main window shown, its events pumped.</summary>
    Public Shared Function Iniciar() As MDIform
        MyProject.Forms.MDIform.Show()
        ' Pumping the queue lets the Shown handler run, which hides MDIform again and shows
        ' frmLogin.
        Application.DoEvents()
        Return MyProject.Forms.MDIform
    End Function

    Public Shared Sub Logar(ByVal nome As String, ByVal senha As String)
        With MyProject.Forms.frmLogin
            .txtUserLogin.Text = nome
            .txtSenhaLogin.Text = senha
            ' A login failure opens a modal box, so callers that expect one must have a Dialogos
            ' running.
            .btnOkLogin.PerformClick()
        End With
    End Sub

    ''' <summary>Starts the program and logs in.</summary>
    Public Shared Function Entrar(ByVal nome As String, ByVal senha As String) As MDIform
        Iniciar()
        Logar(nome, senha)
        Return MyProject.Forms.MDIform
    End Function

    Public Shared Sub Fechar()
        ' Setting a My form to Nothing disposes it.
        MyProject.Forms.frmLogin = Nothing
        MyProject.Forms.MDIform = Nothing
    End Sub

    <Fact>
    Public Sub Login_Certo_MostraAJanelaPrincipal_QueAntesNaoSeVe()
        Dim mdi As MDIform = Iniciar()
        ' MDIform stays hidden, behind the Load/Shown handlers and the designer's zero Opacity,
        ' until a login succeeds.
        Assert.False(mdi.Visible)
        Logar("adm", "s3")
        ' The successful login closes frmLogin. A missing instance and a hidden one both count as
        ' closed.
        Assert.True(MyProject.Forms.frmLogin Is Nothing OrElse Not MyProject.Forms.frmLogin.Visible)
        Assert.True(mdi.Visible)
        ' The login code raises Opacity to 1. Without this the window would be "shown" but
        ' invisible.
        Assert.Equal(1.0, mdi.Opacity)
        Assert.True(mdi.ToolStripMDIForm.Enabled)
    End Sub

    <Fact>
    Public Sub Login_Errado_AvisaEDevolveOsBotoes()
        Using dialogos As New Dialogos
            Entrar("adm", "errada")
            Assert.Equal({"Usuário ou senha incorretos."}, dialogos.Textos)
        End Using
        With MyProject.Forms.frmLogin
            ' After a wrong password, frmLogin stays open and its OK and Cancel buttons are
            ' enabled again for the next try.
            Assert.True(.Visible And .btnOkLogin.Enabled And .cmdCancelarLogin.Enabled)
        End With
    End Sub

    <Fact>
    Public Sub Login_AbertoApagaOFlag()
        ' Here the Windows path is one literal file name in the working folder, so no folder has
        ' to exist.
        File.WriteAllText("C:\NetProg\FLAG", "")
        Iniciar()
        Dim limite As Date = Date.Now.AddSeconds(5)
        ' The loop pumps events every 50 ms, for up to 5 seconds, until the file is gone.
        While File.Exists("C:\NetProg\FLAG") And Date.Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.False(File.Exists("C:\NetProg\FLAG"))
    End Sub

    <Fact>
    Public Sub Login_ComCampoVazio_Avisa()
        Using dialogos As New Dialogos
            ' An empty password must give only the empty-fields warning, not the wrong-login
            ' message.
            Entrar("adm", "")
            Assert.Equal({"Favor preencher todos os campos."}, dialogos.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub BotoesDaBarra_AbremSuasTelas_EFecharATelaReativaABarra()
        Dim mdi As MDIform = Entrar("adm", "s3")
        ' Each visible toolbar button is paired with its screen type. cmdTransponders is left out
        ' because the designer hides it.
        Dim telas As New Dictionary(Of ToolStripButton, Type) From {
            {mdi.cmdReceptores, GetType(frmReceptores)}, {mdi.cmdProgramas, GetType(frmProgramas)}, {mdi.cmdGrupos, GetType(frmGrupos)},
            {mdi.cmdGrpRcp, GetType(frmGrpRcp)}, {mdi.cmdAutorizacoes, GetType(frmAutorizacoes)}, {mdi.cmdMensagens, GetType(frmMensagens)},
            {mdi.cmdAssinantes, GetType(frmAssinantes)}}
        For Each par In telas
            par.Key.PerformClick()
            ' Single fails if more than one child is open, which the disabled toolbar is meant to
            ' prevent.
            Dim tela As Form = mdi.MdiChildren.Single()
            Assert.IsType(par.Value, tela)
            Assert.False(mdi.ToolStripMDIForm.Enabled)
            ' A screen with a cmdFechar button is closed through that button, and the others
            ' through Close. Either way, FormClosed must re-enable the toolbar.
            Dim fechar As Control = tela.Controls("cmdFechar")
            If fechar Is Nothing Then tela.Close() Else CType(fechar, Button).PerformClick()
            ' Lets the queued closing events run before the toolbar is checked.
            Application.DoEvents()
            Assert.True(mdi.ToolStripMDIForm.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub CriarUmaBaseDeDados_CriaOArquivoSeuBackupEApontaOConfigBD()
        Dim mdi As MDIform = Entrar("adm", "s3")
        ' A unique name per run keeps the new database from clashing with a file left by an
        ' earlier run.
        Dim arquivo As String = "/tmp/gerenciamentobd/nova-" & Guid.NewGuid().ToString("N") & ".gdb"
        ' Dialogos types Arquivo into the save dialog, clicks its button and records the success
        ' box.
        Using dialogos As New Dialogos With {.Arquivo = arquivo}
            mdi.CriarUmaBaseDeDadosToolStripMenuItem.PerformClick()
            Assert.Equal({"Base de dados criada com sucesso."}, dialogos.Textos)
        End Using
        Assert.True(File.Exists(arquivo))
        Assert.True(File.Exists(arquivo & ".bak"))
        Assert.Equal(arquivo, LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", ""))
        ' The program's connection is closed and the pools are cleared before DropDatabase. A
        ' pooled open connection would otherwise still hold the file.
        ConexaoOga.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
        FirebirdSql.Data.FirebirdClient.FbConnection.DropDatabase(ConexaoOga.ConnectionString)
    End Sub

    <Fact>
    Public Sub AbrirBaseDeDados_ApontaOConfigBDParaOArquivoEscolhido()
        Dim mdi As MDIform = Entrar("adm", "s3")
        Using New Dialogos With {.Arquivo = "/tmp/gerenciamentobd/aberta.gdb"}
            ' The empty file only has to exist so that the open dialog accepts the name.
            File.WriteAllText("/tmp/gerenciamentobd/aberta.gdb", "")
            mdi.AbrirBaseDeDadosToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("/tmp/gerenciamentobd/aberta.gdb", LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", ""))
        ' Opening a base must also set the shared bdAnexada flag.
        Assert.True(bdAnexada)
    End Sub

    <Fact>
    Public Sub PaginaInicialESobre_AbremSeusDialogos()
        Dim mdi As MDIform = Entrar("adm", "s3")
        Using dialogos As New Dialogos
            mdi.PáginaInicialToolStripMenuItem.PerformClick()
            ' The Sobre item is found by name among MenuStrip1's Items.
            mdi.MenuStrip1.Items("SobreOprogramaToolStripMenuItem").PerformClick()
            Assert.Equal({"Página Inicial", "Sobre o Programa"}, dialogos.Textos)
        End Using
        ' The label text is built from My.Application.Info, so it follows the assembly's title and
        ' version.
        Assert.Equal("GerenciamentoBD - V 1.0.0.0", MyProject.Forms.frmCredits.lblPrograma.Text)
    End Sub
End Class
