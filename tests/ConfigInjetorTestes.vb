Imports System.IO
Imports Xunit
Imports Config_Injetor.My

''' <summary>
''' Tests of Config_Injetor's frmPrincipal and C:\Config\ConfigInjetor.ini. There is no constructor,
''' so the database is not touched.
''' </summary>
Public Class ConfigInjetorTestes
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.frmPrincipal = Nothing
    End Sub

    ''' <summary>
    ''' Returns twelve values in the order the asserts use. Text boxes and the combo give their
    ''' text, and each option button gives its Checked state as "True" or "False".
    ''' </summary>
    Private Function Campos() As String()
        With MyProject.Forms.frmPrincipal
            Return { .txtNetworkId.Text, .txtPosiOrbital.Text, CStr(.optLeste.Checked), CStr(.optOeste.Checked), .txtNumMsgRajada.Text, .txtNumRecepRajada.Text,
                     .txtPidEcm.Text, .txtPidAnalise.Text, .cmbPortaCom.Text, CStr(.optHabilitado.Checked), CStr(.optDesabilitado.Checked), .txtTempo.Text}
        End With
    End Function

    <Fact>
    Public Sub Inicio_ComArquivo_MostraOsValoresSalvos()
        NovaPasta()
        ' ReceptoresRajada and PidAnalise are left out of the file, so the expected "16" and "0"
        ' are the form's own values kept as defaults. DESABILITADO does not match optHabilitado's
        ' text, so optDesabilitado ends up checked.
        File.WriteAllText("C:\Config\ConfigInjetor.ini", "[INJETOR]" & vbLf & "NetworkID=7" & vbLf & "PosicaoOrbital=610" & vbLf & "LesteOeste=POS_LESTE" & vbLf &
                          "MensagensRajada=3" & vbLf & "PidEcm=1A2B" & vbLf & "PortaCom=4" & vbLf & "WatchDog=DESABILITADO" & vbLf & "Tempo=30" & vbLf)
        MyProject.Forms.frmPrincipal.Show()
        Assert.Equal({"7", "610", "True", "False", "3", "16", "1A2B", "0", "4", "False", "True", "30"}, Campos())
    End Sub

    <Fact>
    Public Sub Inicio_SemPastaConfig_CriaAPastaESalvaOsValoresDoFormulario()
        ' There is no folder, so the startup creates it and saves the designer's values. Both
        ' boxes therefore appear, and the file records the unchecked Leste as POS_OESTE.
        NovaPasta(comIni:=False)
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.Show()
            Assert.Equal({"O diretório [C:\Config] não foi encontrado. Um arquivo padrão será gerado.", "O arquivo foi salvo com sucesso!"}, dialogos.Textos)
        End Using
        Assert.Equal({"0", "435", "False", "True", "1", "16", "1F0D", "0", "1", "True", "False", "10"}, Campos())
        Assert.Contains("LesteOeste=POS_OESTE", File.ReadAllText("C:\Config\ConfigInjetor.ini"))
    End Sub

    <Fact>
    Public Sub Salvar_GravaOsCamposEAsOpcoes_EVoltamNaLeitura()
        NovaPasta()
        MyProject.Forms.frmPrincipal.Show()
        With MyProject.Forms.frmPrincipal
            .txtNetworkId.Text = "9" : .txtTempo.Text = "55" : .cmbPortaCom.Text = "2"
            ' One pair is set by a click and the other by Checked directly. The save must record
            ' both ways.
            .optLeste.PerformClick()
            .optDesabilitado.Checked = True
            Using dialogos As New Dialogos
                .btnSalvar.PerformClick()
                Assert.Equal({"O arquivo foi salvo com sucesso!"}, dialogos.Textos)
            End Using
        End With
        ' Dropping the default instance makes the next access build a new form, which reads the
        ' file back. Untouched fields keep designer values such as "435".
        MyProject.Forms.frmPrincipal = Nothing
        MyProject.Forms.frmPrincipal.Show()
        Assert.Equal({"9", "435", "True", "False", "1", "16", "1F0D", "0", "2", "False", "True", "55"}, Campos())
    End Sub

    <Fact>
    Public Sub Salvar_ComCampoVazio_AvisaENaoGrava()
        NovaPasta()
        MyProject.Forms.frmPrincipal.Show()
        ' NovaPasta already created C:\Config, so Show only read and wrote nothing. Clearing one
        ' field must then keep the file from ever being created.
        MyProject.Forms.frmPrincipal.txtPidAnalise.Text = ""
        Using dialogos As New Dialogos
            MyProject.Forms.frmPrincipal.btnSalvar.PerformClick()
            Assert.Equal({"Favor preencher todos os campos."}, dialogos.Textos)
        End Using
        Assert.False(File.Exists("C:\Config\ConfigInjetor.ini"))
    End Sub

    <Fact>
    Public Sub Limpar_LesteOeste_ETeclasNumericas()
        NovaPasta()
        MyProject.Forms.frmPrincipal.Show()
        With MyProject.Forms.frmPrincipal
            ' Limpar must empty the COM port combo as well as the text boxes.
            .btnLimpar.PerformClick()
            Assert.All({ .txtNetworkId, .txtNumMsgRajada, .txtNumRecepRajada, .txtPidAnalise, .txtPidEcm, .txtPosiOrbital, .txtTempo}, Sub(t) Assert.Equal("", t.Text))
            Assert.Equal("", .cmbPortaCom.Text)

            ' Clicking one button of the pair must uncheck the other, in both directions.
            .optLeste.PerformClick()
            Assert.True(.optLeste.Checked And Not .optOeste.Checked)
            .optOeste.PerformClick()
            Assert.True(.optOeste.Checked And Not .optLeste.Checked)

            ' Each numeric box, the combo included, must refuse a letter (Handled is True) and
            ' accept a digit.
            For Each caixa As Control In { .txtNetworkId, .txtPosiOrbital, .txtNumMsgRajada, .txtNumRecepRajada, .cmbPortaCom}
                Assert.True(Tecla(caixa, "a"c))
                Assert.False(Tecla(caixa, "1"c))
            Next
        End With
    End Sub
End Class
