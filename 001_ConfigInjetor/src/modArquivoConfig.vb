''' <summary>
''' Moves the injector settings between frmPrincipal's controls and the INJETOR section of
''' C:\Config\ConfigInjetor.ini. SalvarArquivoConfig writes the keys only when every text box and
''' the COM port box is filled, storing each option pair as the Text of its checked button.
''' LerArquivoConfig reads each key with the control's current value as the default, and turns an
''' option pair back on by comparing the stored text with the first button's Text. When C:\Config is
''' missing, LerArquivoConfig creates the folder and calls SalvarArquivoConfig, so the form's
''' current values become the default file.
''' </summary>
Module modArquivoConfig

    Public Sub SalvarArquivoConfig()
        With frmPrincipal
            ' Every comparison uses And, so all of them are evaluated. A single empty field, such
            ' as a cleared txtPidAnalise, skips all ten writes, and this call then writes no key
            ' at all.
            If .txtNetworkId.Text <> "" And _
               .txtPosiOrbital.Text <> "" And _
               .txtNumMsgRajada.Text <> "" And _
               .txtNumRecepRajada.Text <> "" And _
               .txtPidEcm.Text <> "" And _
               .txtPidAnalise.Text <> "" And _
               .cmbPortaCom.Text <> "" And _
               .txtTempo.Text <> "" Then

                'Salva os parâmetros do injetor no arquivo INI; de cada par de opções, a marcada
                WriteINI("INJETOR", "NetworkID", .txtNetworkId.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "PosicaoOrbital", .txtPosiOrbital.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "LesteOeste", If(.optLeste.Checked, .optLeste.Text, .optOeste.Text), "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "MensagensRajada", .txtNumMsgRajada.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "ReceptoresRajada", .txtNumRecepRajada.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "PidEcm", .txtPidEcm.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "PidAnalise", .txtPidAnalise.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "PortaCom", .cmbPortaCom.Text, "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "WatchDog", If(.optHabilitado.Checked, .optHabilitado.Text, .optDesabilitado.Text), "C:\Config\ConfigInjetor.ini")
                WriteINI("INJETOR", "Tempo", .txtTempo.Text, "C:\Config\ConfigInjetor.ini")

                MsgBox("O arquivo foi salvo com sucesso!", MsgBoxStyle.Information, "Aviso")
            Else
                MsgBox("Favor preencher todos os campos.", MsgBoxStyle.Exclamation, "Aviso")
            End If
        End With
    End Sub

    Public Sub LerArquivoConfig()
        With frmPrincipal
            ' Only the folder is checked. If C:\Config exists but the file does not, every control
            ' keeps its value through the defaults, and nothing is written.
            If System.IO.Directory.Exists("C:\Config") Then
                'Abre o arquivo config; uma chave ausente fica com o valor do formulário
                .txtNetworkId.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "NetworkID", .txtNetworkId.Text)
                .txtPosiOrbital.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "PosicaoOrbital", .txtPosiOrbital.Text)
                ' Any stored text other than optLeste.Text checks optOeste, including a misspelt
                ' value. For example, a file with LesteOeste=POS_LESTE leaves optLeste checked.
                .optLeste.Checked = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "LesteOeste", If(.optLeste.Checked, .optLeste.Text, .optOeste.Text)) = .optLeste.Text
                ' The partner is set from the first button, so exactly one of the pair ends up
                ' checked whatever the file held.
                .optOeste.Checked = Not .optLeste.Checked
                .txtNumMsgRajada.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "MensagensRajada", .txtNumMsgRajada.Text)
                .txtNumRecepRajada.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "ReceptoresRajada", .txtNumRecepRajada.Text)
                .txtPidEcm.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "PidEcm", .txtPidEcm.Text)
                .txtPidAnalise.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "PidAnalise", .txtPidAnalise.Text)
                .cmbPortaCom.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "PortaCom", .cmbPortaCom.Text)
                ' The WatchDog pair works the same way: any text other than optHabilitado.Text
                ' selects optDesabilitado.
                .optHabilitado.Checked = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "WatchDog", If(.optHabilitado.Checked, .optHabilitado.Text, .optDesabilitado.Text)) = .optHabilitado.Text
                .optDesabilitado.Checked = Not .optHabilitado.Checked
                .txtTempo.Text = LeArquivoINI("C:\Config\ConfigInjetor.ini", "INJETOR", "Tempo", .txtTempo.Text)
            Else
                ' The folder is created before the save, because the INI writes need it to exist.
                System.IO.Directory.CreateDirectory("C:\Config")
                MsgBox("O diretório [C:\Config] não foi encontrado. Um arquivo padrão será gerado.", MsgBoxStyle.Information, "Aviso")
                ' This writes the form's designer values. If any of those fields is empty, the
                ' user gets the fill-all-fields warning instead, and only the folder remains.
                SalvarArquivoConfig()
            End If
        End With
    End Sub

End Module
