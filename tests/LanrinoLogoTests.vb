''' <summary>
''' Exercises the activation dialog lanrinoLogo against a licence table that each test fills in
''' AppState.LicenseData before showing it. Controls are reached by name through Find, which returns
''' Object, so Text, Checked and Enabled are bound at run time and a renamed control fails only when
''' the test runs. The last test covers the notification helpers in AppState, and it expects that
''' creating a dialog sets up AppState.Notifier.
''' </summary>
Public Class LanrinoLogoTests

    Private Shared Function Find(ByVal logo As lanrinoLogo, ByVal name As String) As Object
        Return logo.Controls.Find(name, True)(0)
    End Function

    ' Load shows the licence state that the licence table holds.
    <Theory>
    <InlineData("bAddtivering", 3, 0, "U heeft nog 11 invoercodes over voor de Translator te activeren")>
    <InlineData("bAddtivering", 20, 0, "U heeft geen invoercodes meer over. Voer de activeringscode in om door te gaan.")>
    <InlineData("bAddtivering", 3, 100, "")>
    <InlineData("bAddtivering", 3, 101, "U heeft een onderhouds contract en kunt gebruik maken van de Act Translator updates")>
    <InlineData("bNaAddtivering", 0, 0, "Bent u ooit een aanschaffing begonnen maar door omstandigheden afgebroken, heeft u dan een licentiecode gekregen? Vul die dan hieronder in.")>
    <InlineData("", 0, 0, "Geen Licentie code in de installatie pakket gevonden!")>
    Public Sub LoadShowsTheLicenceState(ByVal state As String, ByVal daysSinceMonthCode As Integer, ByVal maintenanceYears As Integer, ByVal shown As String)
        AppState.LicenseData = New Hashtable
        ' With an empty state no flag is added, so the table holds only the date and the years,
        ' which the row expects to show the message that no licence code was found.
        If state <> String.Empty Then AppState.LicenseData(state) = True
        ' The month code is stored as ddMMyyyy. The rows expect a code from 3 days ago to report
        ' 11 codes left, and one from 20 days ago none.
        AppState.LicenseData("Maandcode") = Today.AddDays(-daysSinceMonthCode).ToString("ddMMyyyy")
        AppState.LicenseData("Onderhoudsjaren") = maintenanceYears
        Using logo As New lanrinoLogo()
            logo.Show()
            Assert.Equal(shown, Find(logo, "InfoLabel").Text)
            ' The expected state is computed from the row: 101 years checks PurchaseRadio and 100
            ' does not.
            Assert.Equal(maintenanceYears > 100, Find(logo, "PurchaseRadio").Checked)
            Assert.Equal(state <> "bNaAddtivering", Find(logo, "OptionsGroup").Enabled)
        End Using
    End Sub

    ' Only "after purchase" opens the invoice box; DemoRadio reaches the handler through the
    ' radio it unchecks.
    <Fact>
    Public Sub OptionRadiosSwitchTheInvoiceBox()
        AppState.LicenseData = New Hashtable
        Using logo As New lanrinoLogo()
            logo.Show()
            Dim invoice As Control = Find(logo, "InvoiceNumberBox")
            Find(logo, "AfterPurchaseRadio").Checked = True
            Assert.True(invoice.Enabled)
            Find(logo, "PurchaseRadio").Checked = True
            Assert.False(invoice.Enabled)
            Find(logo, "AfterPurchaseRadio").Checked = True
            ' Radios in one container uncheck each other, so checking DemoRadio unchecks
            ' AfterPurchaseRadio.
            Find(logo, "DemoRadio").Checked = True
            Assert.False(invoice.Enabled)
        End Using
    End Sub

    ' OK closes the dialog with OK.
    <Fact>
    Public Sub OkClosesWithOk()
        AppState.LicenseData = New Hashtable
        Using logo As New lanrinoLogo()
            ' The click is arranged before ShowDialog because ShowDialog blocks until the form
            ' closes.
            WhenShown(Of lanrinoLogo)(Sub(shown) shown.AcceptButton.PerformClick())
            Assert.Equal(DialogResult.OK, logo.ShowDialog())
        End Using
    End Sub

    ' an(text, title) shows the popup with them; an() shows the last one again.
    <Fact>
    Public Sub NotificationShowsTitleAndTextAndTheLastOneAgain()
        ' The dialog is only created and disposed here; the popup that an needs is expected to
        ' exist afterwards.
        Using New lanrinoLogo()
        End Using
        AppState.an("tekst", "titel")
        Assert.True(AppState.Notifier.Visible)
        Assert.Equal("titel", AppState.Notifier.TitleText)
        Assert.Equal("tekst", AppState.Notifier.ContentText)
        ' The popup is hidden so that Visible can only be True again through an().
        AppState.Notifier.Hide()
        AppState.an()
        Assert.True(AppState.Notifier.Visible)
        Assert.Equal("tekst", AppState.Notifier.ContentText)
        AppState.Notifier.Close()
    End Sub

End Class
