Imports System.IO
Imports Xunit
Imports Config_BD.My

Public Class ConfigBDTestes
    Implements IDisposable

    Public Sub New()
        Limpar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.frmPrincipal = Nothing
    End Sub

    <Fact>
    Public Sub Inicio_PreencheCaminhoELoginsDoBanco()
        NovaPasta()
        Sql("insert into NOME_SENHA values ('tel', 's1', 'TLMKT')", "insert into NOME_SENHA values ('tec', 's2', 'TECNICO')",
            "insert into NOME_SENHA values ('adm', 's3', 'FULL')")
        MyProject.Forms.frmPrincipal.Show()
        With MyProject.Forms.frmPrincipal
            Assert.Equal(CaminhoBD, .txtCaminhoBD.Text)
            Assert.Equal({"tel", "s1", "tec", "s2", "adm", "s3"}, {.txtNomeTlmkt.Text, .txtSenhaTlmkt.Text, .txtNomeTec.Text, .txtSenhaTec.Text, .txtNomeFull.Text, .txtSenhaFull.Text})
        End With
    End Sub
End Class
