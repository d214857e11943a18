''' <summary>
''' Keeps a database path in an INI file and three login name and password pairs in a Firebird
''' table, and moves both between the text boxes of frmPrincipal and storage. LerArquivoConfig reads
''' the path from the INI file and then calls LerBD, which opens the database with credentials from
''' the app settings and fills the six login boxes. SalvarArquivoConfig requires all seven boxes to
''' be filled and then calls gravarBD. gravarBD inserts the three rows when NOME_SENHA is empty and
''' hands over to UpdateLogin otherwise, and only after that is the path written back to the INI
''' file. Each database routine builds its own connection string from the path box, and opens and
''' closes its own connection.
''' </summary>
Module modGeral

    '############################# DECLARAÇÃO DA API ############################################
    Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
         ByVal lpKeyName As String, _
         ByVal lpString As String, _
         ByVal lpFileName As String) As Long

    ''' <summary>
    ''' Auto lets the runtime choose the ANSI or Unicode entry point. The value read is written into
    ''' the StringBuilder, and nSize tells the API how many characters that buffer can hold.
    ''' </summary>
    Declare Auto Function GetPrivateProfileString Lib "Kernel32" _
    (ByVal lpAppName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer
    '############################# FIM DA DECLARAÇÃO DA API ############################################

    ''' <summary>The server's login, from the appSettings of ConfigBD.exe.config.</summary>
    Public ReadOnly UsuarioBD As String = System.Configuration.ConfigurationManager.AppSettings("UsuarioBD")
    ''' <summary>
    ''' Both settings are read once, when the module is first used, and are joined into every
    ''' connection string below.
    ''' </summary>
    Public ReadOnly SenhaBD As String = System.Configuration.ConfigurationManager.AppSettings("SenhaBD")

    Public Sub SalvarArquivoConfig()
        With frmPrincipal
            ' Every box must hold text before anything is written, so the insert path in gravarBD
            ' is never reached with a blank name or password.
            If .txtCaminhoBD.Text <> "" And _
               .txtNomeFull.Text <> "" And _
               .txtNomeTec.Text <> "" And _
               .txtNomeTlmkt.Text <> "" And _
               .txtSenhaFull.Text <> "" And _
               .txtSenhaTec.Text <> "" And _
               .txtSenhaTlmkt.Text <> "" Then

                ' The logins go first, so a database that can't be opened or written leaves the
                ' INI as it was.
                Try
                    ' Any failure to open the database or run its SQL surfaces here as an
                    ' exception.
                    gravarBD()
                Catch ex As Exception
                    MsgBox("Os dados não foram salvos." & vbCrLf & "Erro: " & ex.Message, MsgBoxStyle.Exclamation, "Falha no BD.")
                    ' Leaving here skips both the INI write and the success message.
                    Exit Sub
                End Try
                'Salva o caminho do BD no arquivo INI
                WriteINI("BD", "Caminho", .txtCaminhoBD.Text, "C:\Config\ConfigBD.ini")

                ' WriteINI passes back no result, so this message follows whenever gravarBD
                ' returned without throwing.
                MsgBox("O arquivo foi salvo com sucesso!", MsgBoxStyle.Information, "Aviso")
            Else
                MsgBox("Favor preencher todos os campos.", MsgBoxStyle.Exclamation, "Aviso")
            End If
        End With
    End Sub

    ''' <summary>
    ''' The path box must be filled before LerBD runs, because LerBD builds its connection string
    ''' from that box.
    ''' </summary>
    Public Sub LerArquivoConfig()
        With frmPrincipal
            ' If the INI file or its Caminho key is missing, GetPrivateProfileString returns the
            ' default, so the box gets "C:\RalviTor\Ralvitor.FDB".
            If System.IO.Directory.Exists("C:\Config") Then
                'Abre o arquivo config e lê o caminho do BD
                .txtCaminhoBD.Text = LeArquivoINI("C:\Config\ConfigBD.ini", "BD", "Caminho", "C:\RalviTor\Ralvitor.FDB")
                LerBD()
            Else
                ' Only the folder is created here. The INI file is written only if
                ' SalvarArquivoConfig finds all seven boxes filled; otherwise the user sees its
                ' prompt to fill the fields.
                System.IO.Directory.CreateDirectory("C:\Config")
                MsgBox("O diretório [C:\Config] não foi encontrado. Um arquivo padrão será gerado.", MsgBoxStyle.Information, "Aviso")
                SalvarArquivoConfig()
            End If
        End With
    End Sub

    ''' <summary>
    ''' WritePrivateProfileString creates the file, section or key as needed. Its return value is
    ''' discarded.
    ''' </summary>
    Public Sub WriteINI(ByVal Secao As String, ByVal Entrada As String, ByVal Texto As String, ByVal Arquivo As String)

        WritePrivateProfileString(Secao, Entrada, Texto, Arquivo)

    End Sub

    ' Read a INI file key value.
    Public Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String) As String

        ' The 500 passed below must match this capacity. A longer stored value is cut to fit, with
        ' room left for the terminating null, so a 600-character path comes back as its first 499
        ' characters.
        Dim string_builder As New System.Text.StringBuilder(500)

        GetPrivateProfileString( _
            section_name, key_name, default_value, _
            string_builder, 500, file_name)

        ' Only the text up to the terminating null is in the builder, so ToString gives the bare
        ' value.
        Return string_builder.ToString()

    End Function

    ''' <summary>
    ''' Reads the three logins in ACESSO order and fills the six boxes, taking the name from column
    ''' 0 and the password from column 1 by position.
    ''' </summary>
    Sub LerBD()
        Dim caminho As String
        With frmPrincipal
            caminho = .txtCaminhoBD.Text

            Dim DBcon As FirebirdSql.Data.FirebirdClient.FbConnection
            Dim DBdadosReader As FirebirdSql.Data.FirebirdClient.FbDataReader = Nothing
            Dim DBSql As FirebirdSql.Data.FirebirdClient.FbCommand

            ' The connection string points to a local server on port 3050 with SQL dialect 3, and
            ' the database file is taken from the path box.
            Dim conexao As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminho & ";Data Source=localhost;Port=3050;Dialect=3;"
            DBcon = New FirebirdSql.Data.FirebirdClient.FbConnection(conexao)

            Try
                ' If the connection cannot be opened, End below stops the whole application after
                ' the message, so callers never continue.
                DBcon.Open()
            Catch ex As Exception
                MsgBox("Banco de dados não encontrado. O arquivo [RALVITOR.FDB] deverá ser instalado em [C:\Ralvitor].", MsgBoxStyle.Exclamation, "Falha no BD.")
                End
            End Try

            Try
                ' Descending ACESSO gives TLMKT, TECNICO and FULL, the order the fields are read in.
                DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("select * from NOME_SENHA order by ACESSO desc", DBcon)
                DBdadosReader = DBSql.ExecuteReader

                ' A false result here means NOME_SENHA has no rows, so the boxes keep whatever
                ' they held.
                If DBdadosReader.Read Then
                    .txtNomeTlmkt.Text = DBdadosReader.GetString(0)
                    .txtSenhaTlmkt.Text = DBdadosReader.GetString(1)
                    ' The results of the later Read calls are not checked. With fewer than three
                    ' rows, GetString raises, and the exception leaves LerBD after the Finally
                    ' block runs.
                    DBdadosReader.Read()
                    .txtNomeTec.Text = DBdadosReader.GetString(0)
                    .txtSenhaTec.Text = DBdadosReader.GetString(1)
                    DBdadosReader.Read()
                    .txtNomeFull.Text = DBdadosReader.GetString(0)
                    .txtSenhaFull.Text = DBdadosReader.GetString(1)
                    DBdadosReader.Read()
                Else
                    MsgBox("Favor preencher os campos em branco.", MsgBoxStyle.Exclamation, "Erro")
                End If
            Finally
                ' The reader is closed before its connection. It stays Nothing if ExecuteReader
                ' threw, hence the test.
                If DBdadosReader IsNot Nothing Then DBdadosReader.Close()
                DBcon.Close()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Opening sits outside the Try, so a bad path or bad credentials throw straight to the Catch
    ''' in SalvarArquivoConfig.
    ''' </summary>
    Sub gravarBD()
        Dim caminho As String
        With frmPrincipal
            caminho = .txtCaminhoBD.Text

            Dim DBcon As FirebirdSql.Data.FirebirdClient.FbConnection
            Dim DBdadosReader As FirebirdSql.Data.FirebirdClient.FbDataReader = Nothing
            Dim DBSql As FirebirdSql.Data.FirebirdClient.FbCommand

            'Primeiro verifica se o tem alguma informação na tabela
            Dim conexao As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminho & ";Data Source=localhost;Port=3050;Dialect=3;"
            DBcon = New FirebirdSql.Data.FirebirdClient.FbConnection(conexao)
            DBcon.Open()

            Try
                DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("select * from NOME_SENHA", DBcon)
                DBdadosReader = DBSql.ExecuteReader
                'Se tabela for vazia, insere os logins preenchidos
                If Not DBdadosReader.Read Then
                    Dim nome As String
                    Dim senha As String
                    Dim acesso As String

                    nome = .txtNomeTlmkt.Text
                    senha = .txtSenhaTlmkt.Text
                    acesso = "TLMKT"

                    ' The values are bound as parameters rather than spliced into the SQL text.
                    ' The ACESSO values TLMKT, TECNICO and FULL are the keys that the ordering in
                    ' LerBD and the WHERE clause in UpdateLogin depend on.
                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("Insert into NOME_SENHA (NOME, SENHA, ACESSO) Values (@NOME, @SENHA, @ACESSO)", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()

                    'tec
                    nome = .txtNomeTec.Text
                    senha = .txtSenhaTec.Text
                    acesso = "TECNICO"

                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("Insert into NOME_SENHA (NOME, SENHA, ACESSO) Values (@NOME, @SENHA, @ACESSO)", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()

                    'full 
                    nome = .txtNomeFull.Text
                    senha = .txtSenhaFull.Text
                    acesso = "FULL"

                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("Insert into NOME_SENHA (NOME, SENHA, ACESSO) Values (@NOME, @SENHA, @ACESSO)", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()
                    ' The Finally block closes the connection again. Closing an already closed
                    ' ADO.NET connection does nothing.
                    DBcon.Close()
                Else
                    'se o BD já possuir logins armazenados
                    UpdateLogin()
                End If
            Finally
                If DBdadosReader IsNot Nothing Then DBdadosReader.Close()
                DBcon.Close()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Opens a second connection while the reader in gravarBD is still open. It updates each role's
    ''' row, matched by ACESSO, with the text from its two boxes.
    ''' </summary>
    Private Sub UpdateLogin()

        Dim caminho As String
        With frmPrincipal
            Try
                caminho = .txtCaminhoBD.Text
            Catch ex As Exception

            End Try

            Dim DBcon As FirebirdSql.Data.FirebirdClient.FbConnection
            Dim DBSql As FirebirdSql.Data.FirebirdClient.FbCommand

            Dim conexao As String = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminho & ";Data Source=localhost;Port=3050;Dialect=3;"
            DBcon = New FirebirdSql.Data.FirebirdClient.FbConnection(conexao)

            DBcon.Open()

            ' A failed update reaches the caller, which reports it instead of its success message.
            Try
                Dim nome As String
                Dim senha As String
                Dim acesso As String

                'Atualiza nome e senha de cada acesso preenchido
                'TLMKT
                nome = .txtNomeTlmkt.Text
                senha = .txtSenhaTlmkt.Text
                acesso = "TLMKT"
                ' A role is changed only when both of its boxes hold text. For example, an empty
                ' technician name leaves the TECNICO row as stored.
                If nome <> "" And senha <> "" Then
                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("update NOME_SENHA set NOME = @NOME, SENHA = @SENHA where ACESSO = @ACESSO", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()
                End If

                'Tecnico
                nome = .txtNomeTec.Text
                senha = .txtSenhaTec.Text
                acesso = "TECNICO"
                If nome <> "" And senha <> "" Then
                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("update NOME_SENHA set NOME = @NOME, SENHA = @SENHA where ACESSO = @ACESSO", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()
                End If


                'Full
                nome = .txtNomeFull.Text
                senha = .txtSenhaFull.Text
                acesso = "FULL"
                If nome <> "" And senha <> "" Then
                    DBSql = New FirebirdSql.Data.FirebirdClient.FbCommand("update NOME_SENHA set NOME = @NOME, SENHA = @SENHA where ACESSO = @ACESSO", DBcon)
                    DBSql.Parameters.AddWithValue("@NOME", nome)
                    DBSql.Parameters.AddWithValue("@SENHA", senha)
                    DBSql.Parameters.AddWithValue("@ACESSO", acesso)
                    DBSql.ExecuteNonQuery()
                End If
            Finally
                ' Every update that ran before an exception has already been sent. This block only
                ' releases the connection.
                DBcon.Close()
            End Try
        End With
    End Sub

End Module
