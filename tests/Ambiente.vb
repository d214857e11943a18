Imports System.IO
Imports System.Reflection
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Where a test runs as the programs do: a fresh working folder, in which C:\Config\ConfigBD.ini
''' and the other Windows paths are literal file names, and the test database of run.sh.
''' </summary>
Public Module Ambiente
    Public ReadOnly CaminhoBD As String = If(Environment.GetEnvironmentVariable("GERENCIAMENTOBD_TESTE_FDB"), "/tmp/gerenciamentobd/TESTE.FDB")
    Public ReadOnly Conexao As String = "User=SYSDBA;Password=masterkey;Database=" & CaminhoBD & ";Data Source=localhost;Port=3050;Dialect=3;"

    ''' <summary>A new empty working folder; with ConfigBD.ini naming the test database when asked.</summary>
    Public Sub NovaPasta(Optional ByVal comIni As Boolean = True)
        Dim pasta As String = Path.Combine(Path.GetTempPath(), "gerenciamentobd-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Directory.SetCurrentDirectory(pasta)
        If comIni Then
            Directory.CreateDirectory("C:\Config")
            File.WriteAllText("C:\Config\ConfigBD.ini", "[BD]" & vbLf & "Caminho=" & CaminhoBD & vbLf)
        End If
    End Sub

    ''' <summary>Runs each statement on the test database; Limpar empties every table first.</summary>
    Public Sub Sql(ParamArray ByVal comandos() As String)
        Using con As New FbConnection(Conexao)
            con.Open()
            For Each comando As String In comandos
                Using cmd As New FbCommand(comando, con)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub Limpar()
        Sql("delete from NOME_SENHA", "delete from GRUPOS", "delete from GRP_X_RCP", "delete from RECEPTORES",
            "delete from ASSINANTES", "delete from AUTORIZACOES", "delete from MENSAGENS")
    End Sub

    ''' <summary>The rows of a query, each as its columns' text.</summary>
    Public Function Linhas(ByVal consulta As String) As List(Of String)
        Dim resultado As New List(Of String)
        Using con As New FbConnection(Conexao)
            con.Open()
            Using cmd As New FbCommand(consulta, con), leitor As FbDataReader = cmd.ExecuteReader()
                While leitor.Read()
                    Dim campos As New List(Of String)
                    For i As Integer = 0 To leitor.FieldCount - 1
                        campos.Add(Convert.ToString(leitor.GetValue(i)))
                    Next
                    resultado.Add(String.Join("|", campos))
                End While
            End Using
        End Using
        Return resultado
    End Function

    Public Function Campo(ByVal objeto As Object, ByVal nome As String) As Object
        Dim tipo As Type = objeto.GetType()
        Do
            Dim info As FieldInfo = tipo.GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If info IsNot Nothing Then Return info.GetValue(objeto)
            tipo = tipo.BaseType
        Loop
    End Function

    ''' <summary>Raises a control's event as the user's action does, through its On... method.</summary>
    Public Sub Disparar(ByVal controle As Control, ByVal metodo As String, ByVal evento As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {evento.GetType()}, Nothing) _
            .Invoke(controle, {evento})
    End Sub

    ''' <summary>Types a key into a control, as its KeyPress sees it: True when the control refuses it.</summary>
    Public Function Tecla(ByVal controle As Control, ByVal caractere As Char) As Boolean
        Dim evento As New KeyPressEventArgs(caractere)
        Disparar(controle, "OnKeyPress", evento)
        Return evento.Handled
    End Function

End Module

''' <summary>
''' Answers the modal boxes that open while it lives, as a user would: it reads each message box's
''' text and clicks its first button (Yes, OK) or, with Recusar, its last; a file dialog gets
''' Arquivo typed in and its Open/Save button clicked; GerenciamentoBD's dialogs are read and closed.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Public Recusar As Boolean
    Public Arquivo As String
    Private WithEvents Relogio As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Relogio.Tick
        For Each janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case janela.GetType().Name
                Case "MessageBoxForm"
                    Textos.Add(CStr(Campo(janela, "msgbox_text")))
                    Dim botoes = CType(Campo(janela, "buttons"), Button()).Where(Function(b) b IsNot Nothing).ToList()
                    If Recusar Then botoes.Last().PerformClick() Else botoes.First().PerformClick()
                Case "frmPaginaInicial", "frmCredits"
                    Textos.Add(janela.Text)
                    janela.Close()
                Case "DialogForm"
                    Dim dialogo As Object = Campo(janela, "owner")
                    CType(Campo(dialogo, "fileNameComboBox"), ComboBox).Text = Arquivo
                    CType(Campo(dialogo, "openSaveButton"), Button).PerformClick()
            End Select
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Relogio.Dispose()
    End Sub
End Class
