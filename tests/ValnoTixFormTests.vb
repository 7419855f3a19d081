''' <summary>
''' Drives ValnoTixForm through its settings file, AnytimeCollectWebhookListenerSvc.dll.config
''' beside the test binary, checking how the file fills the window on Load and what Save writes
''' back. The constructor deletes that file, so each test starts with none unless it calls
''' WriteSettings first. OpenForm then builds and shows the form, which raises Load. A repeating
''' timer closes any message box the form raises and keeps its text in Message, so the tests can
''' assert on load and save errors. Dispose stops the timer and disposes every opened form.
''' </summary>
Public Class ValnoTixFormTests
    Implements IDisposable

    ' The settings file of the service beside ValnoTix.exe, as the form opens it.
    Private ReadOnly SettingsPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AnytimeCollectWebhookListenerSvc.dll.config")
    Private ReadOnly OpenedForms As New List(Of ValnoTixForm)

    Private Message As String
    ''' <summary>
    ''' Runs on the UI thread every 100 ms. A MsgBox runs its own message loop while it waits, so
    ''' Tick still fires and can close it.
    ''' </summary>
    Private ReadOnly BoxCloser As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        File.Delete(SettingsPath)
        AddHandler BoxCloser.Tick, AddressOf CloseMessageBox
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BoxCloser.Dispose()
        OpenedForms.ForEach(Sub(f) f.Dispose())
    End Sub

    ' A MsgBox is modal and waits for a click: close the one the form shows, keeping its text in Message.
    Private Sub CloseMessageBox(sender As Object, e As EventArgs)
        ' Whatever open form is not a ValnoTixForm is taken to be the message box. If none is
        ' open, Message keeps its last value, which is Nothing in a fresh test.
        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f IsNot ValnoTixForm)
        If box Is Nothing Then Return
        ' Mono's message box keeps its text in this field.
        Message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        box.Close()
    End Sub

    Private Sub WriteSettings(settings As Dictionary(Of String, String))
        ' Each dictionary entry becomes one add element under appSettings. Save replaces any
        ' existing file.
        Dim doc = <configuration><appSettings><%= From s In settings Select <add key=<%= s.Key %> value=<%= s.Value %>/> %></appSettings></configuration>
        doc.Save(SettingsPath)
    End Sub

    Private Function ReadSettings() As Dictionary(Of String, String)
        ' ToDictionary throws on a repeated key, so a save that wrote a key twice would fail every
        ' test that reads the file back.
        Return XDocument.Load(SettingsPath).<configuration>.<appSettings>.<add>.ToDictionary(Function(a) a.@key, Function(a) a.@value)
    End Function

    ' Opens the window as the start does: its constructor, then Show, which raises Load.
    Private Function OpenForm() As ValnoTixForm
        Dim form As New ValnoTixForm()
        OpenedForms.Add(form)
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub OpensTheWindowWithItsGroupsAndFields()
        Dim form = OpenForm()
        Assert.Null(Message)
        Assert.True(form.Visible)
        Assert.Equal("Anytime Collect Sync License", form.Text)
        Assert.NotNull(form.Icon)
        Assert.Equal({"grpConnectionInfo", "grpCustom", "grpSecurity", "grpCSVInfo"}, form.Controls.OfType(Of GroupBox).Select(Function(g) g.Name))
        Assert.Equal("Save", form.cmdSave.Text)
        Assert.Same(form.grpEpicor, form.txtDSN_EPICOR_PWD.Parent)
        Assert.Equal(",", form.txtdelimiter.Text)
    End Sub

    <Fact>
    Public Sub LoadFillsTheFieldsFromTheSettings()
        Using aes As Security.Cryptography.Aes = Security.Cryptography.Aes.Create()
            ' DecryptInfo's own form: AES under the key padded with "0" to 32 bytes, the IV before the data.
            aes.Key = Text.Encoding.UTF8.GetBytes("YOUR-ENCRYPTION-KEY".PadRight(32, "0"c))
            Dim plain = Text.Encoding.UTF8.GetBytes("token stored with AES")
            ' Aes.Create makes a random 16-byte IV. Putting it first lets the reader take the IV
            ' from the first 16 bytes and decrypt the rest.
            Dim cipher = aes.IV.Concat(aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)).ToArray()
            WriteSettings(New Dictionary(Of String, String) From {
                {"ForceRequestValidation", "True"}, {"AuthToken", Convert.ToBase64String(cipher)}, {"AuthTokenSecret", "not encrypted"},
                {"exportType", "SAGE500"}, {"outfilePath", "/var/out"}, {"dailyCutoff", "30"}, {"tranName", "TranID"}})
        End Using

        Dim form = OpenForm()
        Assert.True(form.chkForceRequestValidation.Checked)
        Assert.Equal("token stored with AES", form.txtAuthToken.Text)
        ' AuthTokenSecret holds plain text that is not valid ciphertext, and the form is expected
        ' to show an empty field instead.
        Assert.Equal("", form.txtAuthTokenSecret.Text)
        Assert.Equal("SAGE500", form.cboexportType.SelectedItem)
        Assert.Equal("/var/out", form.txtoutfilePath.Text)
        ' The stored 30 comes back as 24, so the form caps dailyCutoff at 24.
        Assert.Equal(24D, form.nuddailyCutoff.Value)
        Assert.Equal("TranID", form.cbotranName.SelectedItem)
        ' Missing settings give the defaults.
        Assert.Equal(",", form.txtdelimiter.Text)
        Assert.Equal("Daily", form.cbosetTimeStamp.SelectedItem)
        Assert.False(form.chkEnableLogging.Checked)
    End Sub

    <Theory>
    <InlineData("1", True)>
    <InlineData("yes", True)>
    <InlineData("T", True)>
    <InlineData("No", False)>
    Public Sub LoadReadsTheUnappliedAmountFlagInEachForm(value As String, expected As Boolean)
        WriteSettings(New Dictionary(Of String, String) From {{"CreateLineForUnappliedAmt", value}})
        ' The three true cases, "1", "yes" and "T", check the box, and "No" leaves it clear.
        Assert.Equal(expected, OpenForm().chkCreateLineForUnappliedAmt.Checked)
    End Sub

    <Fact>
    Public Sub SaveWritesEveryKeyAndReloadsTheSameValues()
        Dim form = OpenForm()
        form.txtAuthToken.Text = "tok-1"
        form.txtAuthTokenSecret.Text = "a secret of some length, with ünïcode"
        form.txtConnectionString.Text = "Server=db;Database=ar"
        form.txtDSN_EPICOR_UID.Text = "epicor"
        form.txtDSN_EPICOR_PWD.Text = "pass1234"
        form.txtKINETICCONNECTIONSTRING.Text = "https://kinetic/api"
        form.cboexportType.SelectedItem = "EPICOR"
        form.txtoutfilePrefix.Text = "ar_"
        form.nuddailyCutoff.Value = 9
        form.cbotranName.SelectedItem = "TranNo"
        form.chkKINETICCONNECTION.Checked = True
        ' PerformClick runs the save at once. A successful save closes the form, which is why
        ' IsDisposed is true afterwards.
        form.cmdSave.PerformClick()
        Assert.Null(Message)
        Assert.True(form.IsDisposed)

        Dim saved = ReadSettings()
        ' Save writes all 24 keys, including ones the test never set, such as CLIENTPATH, which is
        ' written empty.
        Assert.Equal(24, saved.Count)
        Assert.Equal("true", saved("aspnet:UseTaskFriendlySynchronizationContext"))
        Assert.Equal("EPICOR", saved("exportType"))
        Assert.Equal("9", saved("dailyCutoff"))
        Assert.Equal("True", saved("KINETICCONNECTION"))
        Assert.Equal("", saved("CLIENTPATH"))
        Assert.NotEqual("pass1234", saved("DSN_EPICOR_PWD"))
        ' Throws, failing the test, unless the stored password is valid Base64. So it must be
        ' stored encrypted, not as the plain text.
        Convert.FromBase64String(saved("DSN_EPICOR_PWD"))

        ' Reading the file back into a new form shows that each encrypted field decrypts to the
        ' text it was saved from, including the non-ASCII characters.
        Dim reopened = OpenForm()
        Assert.Equal("tok-1", reopened.txtAuthToken.Text)
        Assert.Equal("a secret of some length, with ünïcode", reopened.txtAuthTokenSecret.Text)
        Assert.Equal("Server=db;Database=ar", reopened.txtConnectionString.Text)
        Assert.Equal("epicor", reopened.txtDSN_EPICOR_UID.Text)
        Assert.Equal("pass1234", reopened.txtDSN_EPICOR_PWD.Text)
        Assert.Equal("https://kinetic/api", reopened.txtKINETICCONNECTIONSTRING.Text)
        Assert.Equal("EPICOR", reopened.cboexportType.SelectedItem)
        Assert.Equal("ar_", reopened.txtoutfilePrefix.Text)
        Assert.Equal(9D, reopened.nuddailyCutoff.Value)
        Assert.Equal("TranNo", reopened.cbotranName.SelectedItem)
        Assert.True(reopened.chkKINETICCONNECTION.Checked)
    End Sub

    <Fact>
    Public Sub SaveThatCannotReadAFieldLeavesTheFileAsItWas()
        ' A file holding only outfilePath. The save below is expected to fail with an error
        ' message, leave the file unchanged byte for byte, and keep the form open.
        WriteSettings(New Dictionary(Of String, String) From {{"outfilePath", "/var/out"}})
        Dim before = File.ReadAllText(SettingsPath)
        Dim form = OpenForm()
        form.txtoutfilePath.Text = "/elsewhere"
        form.cmdSave.PerformClick()
        Assert.StartsWith("Failed to save configuration.", Message)
        Assert.Equal(before, File.ReadAllText(SettingsPath))
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub UnreadableSettingsFileGivesLoadError()
        ' Text that is not XML at all, so reading the settings during Load fails and the form
        ' reports it in a message box.
        File.WriteAllText(SettingsPath, "not a settings file")
        OpenForm()
        Assert.StartsWith("Failed to load configuration.", Message)
    End Sub
End Class
