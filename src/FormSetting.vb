' Edits the application's PLC, QR reader camera and logging settings, which are kept in the
' executable's appSettings. Load copies the current values into the controls. The LostFocus and
' KeyPress handlers limit what each field can hold. Save checks that no field is empty, writes
' every value through the config object and saves it, then offers a restart through
' Form1.CloseProcess and Application.Restart.
Imports System.Configuration
Imports System.Text.RegularExpressions

Public Class FormSetting

    ''' <summary>
    ''' Opened once per form instance. Save edits this object, but Load reads
    ''' ConfigurationManager.AppSettings, so the two agree only after a save followed by
    ''' RefreshSection.
    ''' </summary>
    Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

    Private Sub FormSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim appSettings As Specialized.NameValueCollection = ConfigurationManager.AppSettings

        TextBoxPLCIp.Text = appSettings("PLC_IP")
        TextBoxPLCRack.Text = appSettings("PLC_RACK")
        TextBoxPLCSlot.Text = appSettings("PLC_SLOT")
        TextBoxDBComm.Text = appSettings("DB_COMM")
        TextBoxLettQrIP.Text = appSettings("CAMERA_IP")

        ' Only the exact string "True" checks the box. A missing key, "False" or any other text
        ' leaves it unchecked.
        If appSettings("RES_COUNT_ST_SHIFT") = "True" Then
            CheckBoxResCount.Checked = True
        Else
            CheckBoxResCount.Checked = False
        End If

        If appSettings("LOG_REC") = "True" Then
            CheckBoxLogRec.Checked = True
        Else
            CheckBoxLogRec.Checked = False
        End If

    End Sub
    '^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$ questo controllo funzica regex101
    Private Sub TextBoxPLCIp_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPLCIp.LostFocus

        Dim re As Regex = New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If (re.IsMatch(TextBoxPLCIp.Text) = False) Then
            MessageBox.Show("L'indirizzo IP non è del formato appropriato!")
            ' Clearing the box makes ButtonSave_Click refuse to save until a valid address is
            ' entered.
            TextBoxPLCIp.Text = ""
        End If
    End Sub
    Private Sub TextBoxLettQrIP_LostFocus(sender As Object, e As EventArgs) Handles TextBoxLettQrIP.LostFocus

        ' Same rule as the PLC address field.
        Dim re As Regex = New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If (re.IsMatch(TextBoxLettQrIP.Text) = False) Then
            MessageBox.Show("L'indirizzo IP non è del formato appropriato!")
            TextBoxLettQrIP.Text = ""
        End If
    End Sub

    Private Sub TextBoxDBComm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxDBComm.KeyPress
        Dim conversion As Short
        conversion = Asc(e.KeyChar)

        ' Only digits, backspace and Ctrl+X (24) get through; any other key is replaced with
        ' Chr(0).
        If conversion < Asc("0") And conversion <> 24 And conversion <> Keys.Back Then
            conversion = 0
        ElseIf conversion > Asc("9") Then
            conversion = 0
        End If

        'check the first number
        If e.KeyChar = "0" And TextBoxDBComm.TextLength = 0 Then
            conversion = 0
        End If

        'check the length
        If TextBoxDBComm.TextLength > 3 And conversion <> Keys.Back Then
            conversion = 0
        End If

        e.KeyChar = Chr(conversion)
    End Sub
    Private Sub TextBoxPLCRack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPLCRack.KeyPress
        Dim conversion As Short
        conversion = Asc(e.KeyChar)

        If conversion < Asc("0") And conversion <> 24 And conversion <> Keys.Back Then
            conversion = 0
        ElseIf conversion > Asc("9") Then
            conversion = 0
        End If

        'check the length
        If TextBoxPLCRack.TextLength > 0 And conversion <> Keys.Back Then
            conversion = 0
        End If

        e.KeyChar = Chr(conversion)
    End Sub

    Private Sub TextBoxPLCSlot_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPLCSlot.KeyPress
        Dim conversion As Short
        conversion = Asc(e.KeyChar)

        If conversion < Asc("0") And conversion <> 24 And conversion <> Keys.Back Then
            conversion = 0
        ElseIf conversion > Asc("9") Then
            conversion = 0
        End If

        'check the length
        If TextBoxPLCSlot.TextLength > 0 And conversion <> Keys.Back Then
            conversion = 0
        End If

        e.KeyChar = Chr(conversion)
    End Sub


    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Fields are checked in order, and only the first empty one is reported before returning
        ' without saving.
        If (TextBoxPLCIp.Text = "") Then
            MsgBox("Il campo IP PLC è vuoto, correggere e riprovare")
            Exit Sub
        Else
            If (TextBoxPLCRack.Text = "") Then
                MsgBox("Il campo Rack PLC è vuoto, correggere e riprovare")
                Exit Sub
            Else
                If (TextBoxPLCSlot.Text = "") Then
                    MsgBox("Il campo Slot PLC è vuoto, correggere e riprovare")
                    Exit Sub
                Else
                    If (TextBoxDBComm.Text = "") Then
                        MsgBox("Il campo DB Comm è vuoto, correggere e riprovare")
                        Exit Sub
                    Else
                        If (TextBoxLettQrIP.Text = "") Then
                            MsgBox("Il campo IP Lettore QR è vuoto, correggere e riprovare")
                            Exit Sub
                        End If
                    End If

                End If
            End If
        End If

        'At this point we can be sure that every parameter setting have an value, so we can go forward and save those parameters
        config.AppSettings.Settings.Item("PLC_IP").Value = TextBoxPLCIp.Text
        config.AppSettings.Settings.Item("PLC_RACK").Value = TextBoxPLCRack.Text
        config.AppSettings.Settings.Item("PLC_SLOT").Value = TextBoxPLCSlot.Text
        config.AppSettings.Settings.Item("DB_COMM").Value = TextBoxDBComm.Text
        config.AppSettings.Settings.Item("CAMERA_IP").Value = TextBoxLettQrIP.Text
        ' Written as the literal "True" or "False" that FormSetting_Load compares against.
        If CheckBoxResCount.Checked = True Then
            config.AppSettings.Settings.Item("RES_COUNT_ST_SHIFT").Value = "True"
        Else
            config.AppSettings.Settings.Item("RES_COUNT_ST_SHIFT").Value = "False"
        End If

        If CheckBoxLogRec.Checked = True Then
            config.AppSettings.Settings.Item("LOG_REC").Value = "True"
        Else
            config.AppSettings.Settings.Item("LOG_REC").Value = "False"
        End If

        ' Modified mode writes only the changed settings. RefreshSection drops the cached section,
        ' so the next Load of this form reads the new values.
        config.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")

        'Route the next steps
        Select Case MsgBox("Configurazione Salvata, Riavviare L'Applicazione?", vbYesNoCancel, "Riavvia")
            ' Yes restarts with the saved file, No closes only this form, and Cancel leaves it
            ' open for further edits.
            Case vbYes
                Form1.CloseProcess()

                'Initialize the application again with new settings
                System.Windows.Forms.Application.Restart()
            Case vbNo
                Me.Close()

        End Select
    End Sub
End Class
