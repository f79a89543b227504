''' <summary>
''' Shared UI helpers: opens the compiled HTML help file in the HTMLHelp folder under the program's
''' start-up path, either at a given topic or, when no topic is passed, at its index. They also turn
''' check box and radio button states into -1 for checked and 0 otherwise, matching the integer
''' value of True in Visual Basic, and define firewall rule direction constants and the TCP (6) and
''' UDP (17) protocol numbers.
''' </summary>
Module modHelp

    Public Sub HTMLHelp_frm_ShowTopic(ByVal frm As Form,
                                   Optional ByVal sTopicFile As String = "")

        Const cHelpFile As String = "\HTMLHelp\ZENMEFEN-Soft-Hilfe.chm"
        Dim sHelpFileName As String

        sHelpFileName = Application.StartupPath & cHelpFile

        If sTopicFile = "" Then
            Help.ShowHelp(frm,
                          sHelpFileName,
                          HelpNavigator.Index, "")

        Else
            Help.ShowHelp(frm,
                          sHelpFileName,
                          HelpNavigator.Topic,
                          sTopicFile)
        End If

    End Sub

    Public Function GetCheckboxValue(MyChkBox As CheckBox)
        If MyChkBox.Checked Then
            Return -1
        Else
            Return 0
        End If
    End Function

    Public Function GetRadiobValue(MyRadio As RadioButton)
        If MyRadio.Checked Then
            Return -1
        Else
            Return 0
        End If
    End Function

    Public Const NET_FW_RULE_DIR_IN = 1
    Public Const NET_FW_RULE_DIR_OUT = 2
    Public Const NET_FW_IP_PROTOCOL_TCP = 6
    Public Const NET_FW_IP_PROTOCOL_UDP = 17

End Module
