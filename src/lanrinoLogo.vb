''' <summary>
''' Activation dialog that shows the program's name and version, sets up a shared taskbar notifier
''' and fills its fields from the license data in AppState. The constructor runs first and stores
''' the configured notifier in AppState.Notifier. Load then reads AppState.LicenseData and picks one
''' of three layouts from its flags. On the second layout it also writes MonthCode and
''' MaintenanceYears back into AppState. The radio handler adjusts the invoice box and the info
''' text, and the button only closes the form.
''' </summary>
Public Class lanrinoLogo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        VersionLabel.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName().Name.ToString & " v" & System.Reflection.Assembly.GetExecutingAssembly.GetName().Version.ToString
        ' The window title and the version label both come from the running assembly's metadata,
        ' so they follow the built assembly name without code changes.
        Me.Text = "Activeringscode " & System.Reflection.Assembly.GetExecutingAssembly.GetName().Name.ToString
        ' The notifier is built here rather than in Load, so AppState.Notifier exists as soon as
        ' the form object is constructed, even if the form is never shown.
        AppState.Notifier = New TaskBarNotifier

        ' The bitmaps are embedded resources looked up relative to this form's type, and magenta
        ' (255, 0, 255) is passed as the colour to treat as transparent.
        AppState.Notifier.SetBackgroundBitmap(New Bitmap(Me.GetType(), "skin.bmp"), Color.FromArgb(255, 0, 255))
        AppState.Notifier.SetCloseBitmap(New Bitmap(Me.GetType(), "close.bmp"), Color.FromArgb(255, 0, 255), New Point(308, 44))
        AppState.Notifier.TitleRectangle = New Rectangle(160, 66, 145, 16)
        AppState.Notifier.TextRectangle = New Rectangle(160, 85, 145, 38)


    End Sub

    Private Sub LogoPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoPictureBox.Click
        System.Diagnostics.Process.Start("http://www.translator-addon.example/translator")
    End Sub

    Private Sub WebsiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        System.Diagnostics.Process.Start("http://www.translator-addon.example/translator")
    End Sub



    Private Sub lanrinoLogo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label is cleared first, so any path that sets no text leaves it empty.
        InfoLabel.Text = String.Empty
        ' The first flag wins: when both flags are set, only this branch runs and the code boxes
        ' are hidden and the input fields are locked.
        If AppState.LicenseData("bNaAddtivering") = True Then
            InfoLabel.Text = "Bent u ooit een aanschaffing begonnen maar door omstandigheden afgebroken, heeft u dan een licentiecode gekregen? Vul die dan hieronder in." & AppState.LicenseData("Melding")
            If AppState.LicenseData("Factuurnummer") <> String.Empty Then
                InfoLabel.Text = InfoLabel.Text & vbCrLf & "Info bij de download preparatie. " & AppState.LicenseData("Factuurnummer")
            End If

            If AppState.LicenseData("Reseller") <> String.Empty Then
                InfoLabel.Text = InfoLabel.Text & vbCrLf & "Reseller support: " & AppState.LicenseData("Reseller")
            End If
            RegistrationCodeBox.Visible = False
            LicenseCodeBox.Visible = False
            EmailBox.Enabled = False
            ResellerBox.Enabled = False
            InvoiceNumberBox.Enabled = False
            OptionsGroup.Enabled = False
        ElseIf AppState.LicenseData("bAddtivering") = True Then
            RegistrationCodeBox.Text = CStr(AppState.LicenseData("Registratiecode"))
            RegistrationCodeBox.Visible = False
            LicenseCodeBox.Visible = False
            EmailBox.Text = CStr(AppState.LicenseData("Factuurnummer"))
            ResellerBox.Text = CStr(AppState.LicenseData("Reseller"))
            AppState.MonthCode = CStr(AppState.LicenseData("Maandcode"))
            ' Val yields 0 for text that is not numeric, so a missing value gives 0 years and
            ' falls into the first case below.
            AppState.MaintenanceYears = CInt(Val(AppState.LicenseData("Onderhoudsjaren")))
            ' MonthCode is read as DDMMYYYY: characters 1-2 are the day, 3-4 the month and 5-8 the
            ' year, so "15032020" becomes 15 March 2020. A shorter or non-numeric code makes CInt
            ' throw.
            Dim vervaldatum As Date = DateSerial(CInt(Mid(AppState.MonthCode, 5, 4)), CInt(Mid(AppState.MonthCode, 3, 2)), CInt(Mid(AppState.MonthCode, 1, 2)))
            Dim rest As Integer
            Dim TimeInterval As TimeSpan
            TimeInterval = Now.Subtract(vervaldatum)
            ' rest counts down from 14 as whole days pass since that date. Three days later, rest
            ' = 14 - 3 = 11. A date in the future gives negative Days, so rest exceeds 14 and the
            ' "none left" message is shown.
            rest = 14 - TimeInterval.Days
            ' A value of exactly 100 matches neither case, so InfoLabel keeps whatever text it
            ' already has.
            Select Case AppState.MaintenanceYears
                Case Is < 100
                    If rest <= 14 And rest > 0 Then
                        InfoLabel.Text = "U heeft nog " & rest.ToString() & " invoercodes over voor de Translator te activeren"
                    Else
                        InfoLabel.Text = "U heeft geen invoercodes meer over. Voer de activeringscode in om door te gaan."
                    End If

                Case Is > 100
                    PurchaseRadio.Checked = True
                    InfoLabel.Text = "U heeft een onderhouds contract en kunt gebruik maken van de Act Translator updates"
            End Select

            If AppState.LicenseData("Reseller") <> String.Empty Then
                InfoLabel.Text = InfoLabel.Text & "Info Coöperatie Lanrino. " & AppState.LicenseData("Reseller")
            End If

        Else
            RegistrationCodeBox.Text = CStr(AppState.LicenseData("Registratiecode"))
            RegistrationCodeBox.Visible = False
            LicenseCodeBox.Visible = False
            EmailBox.Text = CStr(AppState.LicenseData("Factuurnummer"))
            ResellerBox.Text = CStr(AppState.LicenseData("Reseller"))
            InfoLabel.Text = "Geen Licentie code in de installatie pakket gevonden!"
            HintTooltip.SetToolTip(ResellerBox, "Het factuurnummer waaronder de translator is gekocht. Om te tonen waar de Trial Version naar de betaalde versie is geupgrade.")

        End If
        HintTooltip.SetToolTip(PurchaseButton, "Om verder te gaan met de Act Translator activatie, pas de velden aan en click de OK knop")

    End Sub


    Private Sub PurchaseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseButton.Click
        Me.Close()
    End Sub


    Private Sub DemoRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfterPurchaseRadio.CheckedChanged, PurchaseRadio.CheckedChanged
        ' The current label text is captured before any branch changes it.
        Dim msg As String = InfoLabel.Text
        If DemoRadio.Checked = True Then
            InvoiceNumberBox.Enabled = False
            InfoLabel.Text = msg
        ElseIf PurchaseRadio.Checked = True Then
            InvoiceNumberBox.Enabled = False
            If AppState.LicenseData("Reseller") <> String.Empty Then
                InfoLabel.Text = InfoLabel.Text & "Info Coöperatie Lanrino. " & AppState.LicenseData("Reseller")
            End If
            InfoLabel.Text = msg
        ElseIf AfterPurchaseRadio.Checked = True Then
            ' Only this choice enables the invoice number box.
            InvoiceNumberBox.Enabled = True
            InfoLabel.Text = "Geen Licentie code in de installatie pakket gevonden!"
        End If

    End Sub
End Class
