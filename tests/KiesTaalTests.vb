''' <summary>
''' Drives the language dialog KiesTaal and its options menu through real forms: each test shows a
''' dialog, sets radios or clicks buttons and menu items found by control name, then checks a second
''' dialog, the open forms or the log. The language tests rely on the choice outliving the dialog,
''' so a new instance shows what an earlier OK saved. The menu tests set the shared AppState fields
''' first. They count activation dialogs still open in Application.OpenForms and close them, and
''' they route the update check to a local UpdateServer by swapping the default web proxy.
''' </summary>
Public Class KiesTaalTests

    ' OK writes the picked language to isolated storage; a new dialog shows it checked.
    <Fact>
    Public Sub PickedLanguageIsCheckedAgainInANewDialog()
        Using first As New KiesTaal()
            first.Show()
            ' Show comes first so the form's Load has run; Find searches all nested containers, so
            ' radios inside the group box are found by name.
            CType(first.Controls.Find("FR", True)(0), RadioButton).Checked = True
            CType(first.Controls.Find("btnOK", True)(0), Button).PerformClick()
        End Using

        Using second As New KiesTaal()
            second.Show()
            Assert.True(CType(second.Controls.Find("FR", True)(0), RadioButton).Checked)
            Assert.False(CType(second.Controls.Find("EN", True)(0), RadioButton).Checked)
            ' Besides the saved choice, a new dialog is expected to keep the IT option disabled.
            Assert.False(second.Controls.Find("IT", True)(0).Enabled)
        End Using
    End Sub

    ' The language that a radio's label names is the one whose code OK saves.
    <Theory>
    <InlineData("Dutch", "NL")>
    <InlineData("Duitse", "DE")>
    <InlineData("Polish", "PL")>
    Public Sub TheLabelledLanguageIsTheOneSaved(ByVal label As String, ByVal code As String)
        Using first As New KiesTaal()
            first.Show()
            ' OfType reads only the group box's direct children, and Single throws unless exactly
            ' one radio there has this text. The radio is picked by its label, and its Name must
            ' be the code, e.g. "Duitse" to the radio named DE.
            first.Controls.Find("groupboxLanguages", True)(0).Controls.OfType(Of RadioButton).Single(Function(radio) radio.Text = label).Checked = True
            CType(first.Controls.Find("btnOK", True)(0), Button).PerformClick()
        End Using

        Using second As New KiesTaal()
            second.Show()
            Assert.True(CType(second.Controls.Find(code, True)(0), RadioButton).Checked)
        End Using
    End Sub

End Class

Public Class KiesTaalMenuTests

    ''' <summary>
    ''' OpenForms lists only forms that are shown and not yet closed.
    ''' </summary>
    Private Shared Function OpenActivationDialogs() As lanrinoLogo()
        Return Application.OpenForms.OfType(Of lanrinoLogo).ToArray()
    End Function

    ' Registreer opens the activation dialog with its purchase fields hidden.
    <Fact>
    Public Sub RegistreerOpensTheActivationDialogWithThePurchaseFieldsHidden()
        ' The licence table is reset before any dialog exists, because the activation dialog reads
        ' it when shown.
        AppState.LicenseData = New Hashtable
        Using options As New KiesTaal()
            options.Show()
            OptionsMenuItem(options, "RegisterToolStripMenuItem").PerformClick()
            ' The dialog is still open after the click returns, so Single finds exactly one. It is
            ' closed by hand so it does not count in later tests.
            Dim logo As lanrinoLogo = OpenActivationDialogs().Single()
            For Each hidden As String In {"OptionsGroup", "EmailBox", "InvoiceNumberBox", "ResellerBox", "EmailLabel"}
                Assert.False(logo.Controls.Find(hidden, True)(0).Visible, hidden)
            Next
            logo.Close()
        End Using
    End Sub

    ' Info shows the about box; on OK the activation dialog follows only on a trial.
    <Theory>
    <InlineData(True, 1)>
    <InlineData(False, 0)>
    Public Sub InfoShowsAboutThenTheActivationDialogOnATrial(ByVal onTrial As Boolean, ByVal dialogs As Integer)
        AppState.LicenseData = New Hashtable
        AppState.gfsInfo = onTrial
        Using options As New KiesTaal()
            options.Show()
            Dim aboutShown As Boolean = False
            ' The about box is answered through its AcceptButton, the OK button, so the menu
            ' handler can go on.
            WhenShown(Of About)(Sub(about)
                                    aboutShown = True
                                    about.AcceptButton.PerformClick()
                                End Sub)
            OptionsMenuItem(options, "InfoToolStripMenuItem").PerformClick()
            Assert.True(aboutShown)
            Assert.Equal(dialogs, OpenActivationDialogs().Length)
            For Each logo As lanrinoLogo In OpenActivationDialogs()
                logo.Close()
            Next
        End Using
    End Sub

    ' The update check logs what it found: an older copy on the server, or no connection.
    <Theory>
    <InlineData(True, "Update: Actuele versie")>
    <InlineData(False, "Update: Geen download verbinding met het internet")>
    Public Sub UpdateLogsWhatTheServerAnswered(ByVal serverRuns As Boolean, ByVal logged As String)
        Dim copy As String = IO.Path.GetTempFileName()
        ' GetTempFileName makes an empty file, served with a 2000-01-01 date; port 0 lets the
        ' system choose a free port.
        Dim server As New UpdateServer(copy, New Date(2000, 1, 1), 0)
        server.Start()
        ' Stopping at once leaves the proxy port with nothing listening, so the check finds no
        ' connection.
        If Not serverRuns Then server.Stop()
        Dim usualProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", server.Port)
        Try
            Using options As New KiesTaal()
                options.Show()
                OptionsMenuItem(options, "UpdatToolStripMenuItem").PerformClick()
            End Using
        Finally
            ' The usual proxy is put back even when the click throws, so other tests are not sent
            ' to this server.
            Net.WebRequest.DefaultWebProxy = usualProxy
            server.Stop()
        End Try
        Dim log As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ACTtranslator2011.log")
        ' Appending keeps earlier runs' lines, so only the last line is compared.
        Assert.EndsWith(logged, IO.File.ReadAllLines(log).Last())
    End Sub

End Class
