''' <summary>
''' What the screens of this program share beyond the INI functions of modGeral, which
''' ConfigInjetor compiles too.
''' </summary>
Module modGeralBD
    ''' <summary>
    ''' The folder that holds Config\ConfigBD.ini, so that it names the C:\Config\ConfigBD.ini that
    ''' every screen reads.
    ''' </summary>
    Public pathprogramafiles As String = "C:"
    Public bdAnexada As Boolean
    Public ConexaoOga As FirebirdSql.Data.FirebirdClient.FbConnection
    ''' <summary>The server's login, from the appSettings of GerenciamentoBD.exe.config.</summary>
    Public ReadOnly UsuarioBD As String = System.Configuration.ConfigurationManager.AppSettings("UsuarioBD")
    Public ReadOnly SenhaBD As String = System.Configuration.ConfigurationManager.AppSettings("SenhaBD")

    ''' <summary>Tells the user what a database failure stopped, followed by the error's message.</summary>
    Public Sub AvisarFalhaBD(ByVal aviso As String, ByVal erro As String)
        MsgBox(aviso & vbCrLf & "Erro: " & erro, MsgBoxStyle.Exclamation, "Falha no BD.")
    End Sub

    ''' <summary>
    ''' Looks the typed user and password up in NOME_SENHA of the database named in ConfigBD.ini.
    ''' A match closes the login and shows the main window; otherwise the buttons come back.
    ''' </summary>
    Public Sub LerArquivoConfigLogin()
        With frmLogin
            If System.IO.File.Exists("C:\Config\ConfigBD.ini") = True Then
                Dim caminhoBD As String = LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", "C:\RalviTor\Ralvitor.FDB")
                Dim conexao As New FirebirdSql.Data.FirebirdClient.FbConnection("User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;")
                conexao.Open()

                Dim comando As New FirebirdSql.Data.FirebirdClient.FbCommand("select * from NOME_SENHA where NOME = @NOME and SENHA = @SENHA", conexao)
                comando.Parameters.AddWithValue("@NOME", .txtUserLogin.Text)
                comando.Parameters.AddWithValue("@SENHA", .txtSenhaLogin.Text)
                Dim leitor As FirebirdSql.Data.FirebirdClient.FbDataReader = comando.ExecuteReader()
                Dim encontrado As Boolean = leitor.Read()
                leitor.Close()
                conexao.Close()

                If encontrado Then
                    .Close()
                    MDIform.Opacity = 1
                    MDIform.Show()
                    Exit Sub
                End If
                MsgBox("Usuário ou senha incorretos.", MsgBoxStyle.Exclamation, "Login")
            Else
                MsgBox("O arquivo [ConfigBD.ini] não foi encontrado.", MsgBoxStyle.Information, "Aviso")
            End If
            .btnOkLogin.Enabled = True
            .cmdCancelarLogin.Enabled = True
        End With
    End Sub
End Module
