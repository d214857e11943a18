' Lets the user open an existing InterBase/Firebird .gdb file or create a new one, then records
' the chosen file as the database in use. The menu items for opening and creating reuse
' btnAbrir_Click and btnAdicionar_Click. Both paths end in carregarBD, which keeps the path in
' bdAtual and writes it to the INI file. Creation connects to a local server with UsuarioBD and
' SenhaBD, creates and opens the file, and writes a metadata-only backup before loading it. The
' other menu items show the start or credits dialogs modally, or exit the application.
Partial Public Class MDIform
''' <summary>
''' Path of the database last passed to carregarBD; it is assigned nowhere else.
''' </summary>
Dim bdAtual As String

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim opf As New OpenFileDialog
        With opf
            .Title = "Abrir Base de Dados"
            .Filter = ("Bases de Dados do InterBase(*.gdb)|*.gdb")
            ' Cancelling the dialog leaves bdAnexada and the stored path unchanged.
            If .ShowDialog = DialogResult.OK Then
                bdAnexada = True
                carregarBD(.FileName)
            End If
        End With
    End Sub

    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sfd As New SaveFileDialog
        With sfd
            .Title = "Criar uma Base de Dados"
            .Filter = ("Bases de Dados do InterBase(*.gdb)|*.gdb")
            If .ShowDialog = DialogResult.OK Then

                Try

                    ' Choosing C:\dados\teste.gdb puts database=C:\dados\teste.gdb on the local
                    ' server, with the user name and password held in UsuarioBD and SenhaBD.
                    ConexaoOga = New FirebirdSql.Data.FirebirdClient.FbConnection("user=" & UsuarioBD & ";password=" & SenhaBD & ";character set=NONE;data source=localhost;database=" & sfd.FileName)
                    ' The file is created before Open, because opening a connection needs a
                    ' database that already exists.
                    FirebirdSql.Data.FirebirdClient.FbConnection.CreateDatabase(ConexaoOga.ConnectionString)
                    ConexaoOga.Open()
                    MessageBox.Show("Base de dados criada com sucesso.")
                    criarBackup(sfd.FileName)
                    ' Only a database that was created and opened becomes the one in use.
                    carregarBD(sfd.FileName)

                Catch ex As Exception
                    ' An exception from creating, opening or loading lands here, so carregarBD is
                    ' skipped and the previous path stays in the INI file.
                    MessageBox.Show("Base de dados não foi criada." + vbCrLf + "Erro: " & ex.Message, "Beta QA Manager", MessageBoxButtons.OK)
                End Try
            End If
        End With
    End Sub

    Private Sub PáginaInicialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PáginaInicialToolStripMenuItem.Click
        PáginaInicialToolStripMenuItem.BackColor = Drawing.SystemColors.Highlight
        SobreToolStripMenuItem.BackColor = Drawing.SystemColors.InactiveCaption
        ' ShowDialog blocks until the start page closes, and the highlight colours set above
        ' remain afterwards.
        frmPaginaInicial.ShowDialog()

    End Sub

    Private Sub SobreToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SobreToolStripMenuItem.BackColor = Drawing.SystemColors.Highlight
        frmCredits.ShowDialog()

    End Sub

    Private Sub SobreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreToolStripMenuItem.Click
        frmCredits.ShowDialog()
    End Sub

    Private Sub CriarUmaBaseDeDadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriarUmaBaseDeDadosToolStripMenuItem.Click
        ' The menu item passes its own sender and event arguments to the button handler.
        Call Me.btnAdicionar_Click(sender, e)
    End Sub

    Private Sub BaseDeDadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AbrirBaseDeDadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirBaseDeDadosToolStripMenuItem.Click
        Call Me.btnAbrir_Click(sender, e)
    End Sub

    Private Sub criarBackup(ByVal caminhoBD As String)
        Dim backup As New FirebirdSql.Data.Services.FbBackup()

        ' Uses the same credentials and local server as the connection that created the file.
        backup.ConnectionString = "User=" & UsuarioBD & ";Password=" & SenhaBD & ";Database=" & caminhoBD & ";DataSource=localhost;Character Set=NONE;"
        ' The backup sits beside the database with ".bak" appended, so teste.gdb gives
        ' teste.gdb.bak.
        Dim file As String = caminhoBD & ".bak"
        backup.BackupFiles.Add(New FirebirdSql.Data.Services.FbBackupFile(file, 2048))
        backup.Verbose = True
        ' MetadataOnly saves the schema without table rows.
        backup.Options = FirebirdSql.Data.Services.FbBackupFlags.MetadataOnly

        Try
            backup.Execute()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SobreOprogramaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreOprogramaToolStripMenuItem.Click
        SobreOprogramaToolStripMenuItem.BackColor = Drawing.SystemColors.Highlight
        SobreToolStripMenuItem.BackColor = Drawing.SystemColors.InactiveCaption
        frmCredits.ShowDialog()
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        Call Me.terminar()
    End Sub

    Private Sub terminar()
        ' Application.Exit closes every open form of the application.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Makes the chosen database the one the screens work on: they read it from ConfigBD.ini.
    ''' </summary>
    Private Sub carregarBD(ByVal caminhoBD As String)
        bdAtual = caminhoBD
        ' The INI path is fixed, so each call overwrites the same Caminho key in section BD.
        WriteINI("BD", "Caminho", caminhoBD, "C:\Config\ConfigBD.ini")
    End Sub

End Class
