''' <summary>
''' Drives the main window and the settings window through their default instances, as the program
''' does, against the appSettings that the test assembly's .config copies from src/App.config.
''' </summary>
Public Class FormSettingTests
    Implements IDisposable

    ''' <summary>
    ''' Path of the .config that ConfigurationManager reads for this test domain; Dispose writes
    ''' savedConfig back to it so that a test which saves settings leaves the file as it found it.
    ''' </summary>
    Private ReadOnly configFile As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
    ''' <summary>
    ''' Read when the test instance is built, which xUnit does once per test, so each test restores
    ''' its own starting file.
    ''' </summary>
    Private ReadOnly savedConfig As String = File.ReadAllText(configFile)

    ''' <summary>
    ''' The same default-instance collection the program uses, so the FormSetting shown by Form1's
    ''' button is the one the tests inspect.
    ''' </summary>
    Private ReadOnly Property Forms As Global.QRCodeDataCheck.My.MyProject.MyForms
        Get
            Return Global.QRCodeDataCheck.My.MyProject.Forms
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the default instances makes the next test's OpenSettings create new forms
        ' instead of reusing ones this test edited or closed.
        Forms.FormSetting = Nothing
        Forms.Form1 = Nothing
        ' Restored only after the forms are released.
        File.WriteAllText(configFile, savedConfig)
    End Sub

    <Fact>
    Public Sub MainWindowButtonOpensSettingsWindow()
        Dim setting = OpenSettings()

        Assert.True(setting.Visible)
    End Sub

    <Fact>
    Public Sub SettingsWindowShowsSavedValues()
        Dim setting = OpenSettings()

        ' These match the restored config, which is why each test starts from savedConfig.
        Assert.Equal({"127.0.0.1", "0", "1", "100", "127.0.0.1"},
                     {setting.TextBoxPLCIp.Text, setting.TextBoxPLCRack.Text, setting.TextBoxPLCSlot.Text, setting.TextBoxDBComm.Text, setting.TextBoxLettQrIP.Text})
        Assert.True(setting.CheckBoxResCount.Checked)   ' RES_COUNT_ST_SHIFT is "True"
        Assert.False(setting.CheckBoxLogRec.Checked)    ' LOG_REC is "False"
    End Sub

    <Fact>
    Public Sub LeavingAnAddressFieldChecksTheAddress()
        Dim setting = OpenSettings()

        For Each field In {setting.TextBoxPLCIp, setting.TextBoxLettQrIP}
            ' Too few octets, an octet over 255, a trailing dot and a letter: each must be refused
            ' with the message and the field cleared.
            For Each bad In {"127.0.0", "127.0.0.256", "127.0.0.1.", "127.a.0.1"}
                field.Text = bad
                ' Answer dismisses the box with OK; otherwise Leave would stay blocked in the
                ' modal box.
                Assert.Equal("L'indirizzo IP non è del formato appropriato!", Answer(Sub() Leave(field), DialogResult.OK))
                Assert.Equal("", field.Text)
            Next
            field.Text = "127.0.0.2"
            ' A valid address shows no box, so Answer returns Nothing and the text is kept.
            Assert.Null(Answer(Sub() Leave(field), DialogResult.OK))
            Assert.Equal("127.0.0.2", field.Text)
        Next
    End Sub

    <Fact>
    Public Sub KeyFilterLetsOnlyAllowedDigitsThrough()
        Dim setting = OpenSettings()

        For Each field In {setting.TextBoxPLCRack, setting.TextBoxPLCSlot}
            field.Text = ""
            ' Of "a57" only "5" is kept: the letter and the 7 are both refused.
            Type(field, "a57")
            Assert.Equal("5", field.Text)
            ' Backspace, character 8, must still pass the filter and remove the 5.
            Type(field, ChrW(8))
            Assert.Equal("", field.Text)
        Next
        setting.TextBoxDBComm.Text = ""
        ' The 0, the letter and the final 5 are refused, leaving "1234".
        Type(setting.TextBoxDBComm, "0a12345")
        Assert.Equal("1234", setting.TextBoxDBComm.Text)
        Type(setting.TextBoxDBComm, ChrW(8))
        Assert.Equal("123", setting.TextBoxDBComm.Text)
    End Sub

    <Fact>
    Public Sub SaveNamesTheFirstEmptyFieldAndWritesNothing()
        Dim setting = OpenSettings()
        Dim fields = {setting.TextBoxPLCIp, setting.TextBoxPLCRack, setting.TextBoxPLCSlot, setting.TextBoxDBComm, setting.TextBoxLettQrIP}
        Dim names = {"IP PLC", "Rack PLC", "Slot PLC", "DB Comm", "IP Lettore QR"}

        ' Emptied from the last field back, so that every later field is empty too.
        For i = fields.Length - 1 To 0 Step -1
            fields(i).Text = ""
            Assert.Equal("Il campo " & names(i) & " è vuoto, correggere e riprovare", Answer(Sub() setting.ButtonSave.PerformClick(), DialogResult.OK))
        Next
        ' No path that names an empty field may write the file.
        Assert.Equal(savedConfig, File.ReadAllText(configFile))
        Assert.True(setting.Visible)
    End Sub

    <Fact>
    Public Sub SaveWritesEverySettingThenAsksToRestart()
        Dim setting = OpenSettings()
        setting.TextBoxPLCIp.Text = "127.0.0.2"
        setting.TextBoxPLCRack.Text = "1"
        setting.TextBoxPLCSlot.Text = "2"
        setting.TextBoxDBComm.Text = "250"
        setting.TextBoxLettQrIP.Text = "127.0.0.3"
        setting.CheckBoxResCount.Checked = False
        setting.CheckBoxLogRec.Checked = True

        ' Answering No closes the settings window without a restart, so it must end disposed.
        Assert.Equal("Configurazione Salvata, Riavviare L'Applicazione?", Answer(Sub() setting.ButtonSave.PerformClick(), DialogResult.No))
        Assert.True(setting.IsDisposed)
        ' Read from the file again: Mono's ConfigurationManager.RefreshSection leaves AppSettings cached.
        Dim saved = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings
        ' In the same order as the expected values below.
        Dim keys = {"PLC_IP", "PLC_RACK", "PLC_SLOT", "DB_COMM", "CAMERA_IP", "RES_COUNT_ST_SHIFT", "LOG_REC"}
        Assert.Equal({"127.0.0.2", "1", "2", "250", "127.0.0.3", "False", "True"},
                     keys.Select(Function(key) saved(key).Value))

        setting = OpenSettings()
        ' Cancel, unlike No, must leave the window open.
        Answer(Sub() setting.ButtonSave.PerformClick(), DialogResult.Cancel)
        Assert.True(setting.Visible)
    End Sub

    Private Function OpenSettings() As Global.QRCodeDataCheck.FormSetting
        ' PerformClick raises Click only on a selectable button, so Form1 must be shown first.
        Forms.Form1.Show()
        Forms.Form1.ButtonSetting.PerformClick()
        Return Forms.FormSetting
    End Function

    ''' <summary>Runs action and answers the message box that it shows; returns the box's text, or Nothing.</summary>
    Private Shared Function Answer(action As Action, result As DialogResult) As String
        Dim text As String = Nothing
        ' A WinForms timer ticks on this thread's message loop, which the modal box keeps running,
        ' so the handler runs while action is blocked inside the box.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' Found by type name, since the box's form type is not public.
                    Dim box = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then
                        ' Read by reflection from a non-public field; text stays Nothing if no box
                        ' opens before action returns.
                        text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        ' Setting DialogResult closes the modal box, letting action return with
                        ' that answer.
                        box.DialogResult = result
                    End If
                End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function

    ''' <summary>Moves the focus into the field and out again to the Save button.</summary>
    Private Shared Sub Leave(field As TextBox)
        field.Focus()
        ' Moving focus to the Save button raises the field's Leave handling.
        field.FindForm().Controls("ButtonSave").Focus()
    End Sub

    ''' <summary>Sends each character to the field's window as a typed key (WM_CHAR).</summary>
    Private Shared Sub Type(field As TextBox, keys As String)
        ' WndProc is protected, so it is called by reflection to deliver each key the way the
        ' control receives typed input, through its key filtering.
        Dim wndProc = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each key In keys
            ' The character code goes in wParam; lParam stays zero.
            wndProc.Invoke(field, {Message.Create(field.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
    End Sub
End Class
