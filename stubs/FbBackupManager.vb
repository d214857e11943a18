' Stand-in for the backup classes that MDIform.criarBackup names in FirebirdSql.Data.FirebirdClient
' and the served client lacks: only the members it uses, handing the work on to the served
' client's FirebirdSql.Data.Services.FbBackup.
Namespace Global.FirebirdSql.Data.FirebirdClient

    Public Enum FbBackupFlags
        MetadataOnly = Global.FirebirdSql.Data.Services.FbBackupFlags.MetadataOnly
    End Enum

    Public Enum FbBackupAction
        Backup
    End Enum

    Public Class FbBackupFile
        Public ReadOnly BackupFile As String
        Public ReadOnly BackupLength As Integer

        Public Sub New(ByVal backupFile As String, ByVal backupLength As Integer)
            Me.BackupFile = backupFile
            Me.BackupLength = backupLength
        End Sub
    End Class

    Public Class FbBackupManager
        Public Property ConnectionString As String
        Public Property ServiceName As String
        Public Property Verbose As Boolean
        Public Property Options As FbBackupFlags
        Public Property Action As FbBackupAction
        Public ReadOnly Property BackupFiles As New List(Of FbBackupFile)

        Public Sub Execute()
            Dim backup As New Global.FirebirdSql.Data.Services.FbBackup(ConnectionString)
            For Each arquivo As FbBackupFile In BackupFiles
                backup.BackupFiles.Add(New Global.FirebirdSql.Data.Services.FbBackupFile(arquivo.BackupFile, arquivo.BackupLength))
            Next
            backup.Verbose = Verbose
            backup.Options = CType(Options, Global.FirebirdSql.Data.Services.FbBackupFlags)
            backup.Execute()
        End Sub
    End Class
End Namespace
