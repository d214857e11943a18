' Reads and writes single keys in Windows INI files by wrapping the kernel32 profile-string
' functions.
Imports System.Text
Module modGeral
    Public Declare Function WritePrivateProfileString Lib "kernel32" _
       Alias "WritePrivateProfileStringA" _
       (ByVal lpApplicationName As String, _
       ByVal lpKeyName As String, _
       ByVal lpString As String, _
       ByVal lpFileName As String) As Long

    Declare Auto Function GetPrivateProfileString Lib "Kernel32" _
       Alias "GetPrivateProfileString" _
       (ByVal lpAppName As String, _
       ByVal lpKeyName As String, _
       ByVal lpDefault As String, _
       ByVal lpReturnedString As StringBuilder, _
       ByVal nSize As Int32, _
       ByVal lpFileName As String) As Int32

    Public Sub WriteINI(ByVal Secao As String, ByVal Entrada As String, ByVal Texto As String, ByVal Arquivo As String)
        WritePrivateProfileString(Secao, Entrada, Texto, Arquivo)
    End Sub

    Public Function LeArquivoINI(ByVal file_name As String, _
        ByVal section_name As String, _
        ByVal key_name As String, _
        ByVal default_value As String) As String
        ' A value longer than 499 characters is cut to 499 plus the terminator, since nSize
        ' matches this capacity.
        Dim sb As New StringBuilder(500)
        GetPrivateProfileString(section_name, _
            key_name, default_value, sb, 500, file_name)
        ' A missing section or key yields default_value.
        Return sb.ToString
    End Function
End Module
