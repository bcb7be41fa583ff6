Partial Class lanrinoLogo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents LicenseCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents RegistrationCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents HintTooltip As System.Windows.Forms.ToolTip
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AfterPurchaseRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DemoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents InvoiceNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents ActivationCodeLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ResellerBox As System.Windows.Forms.TextBox
    Friend WithEvents ResellerLabel As System.Windows.Forms.Label
    Friend WithEvents PurchaseRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PurchaseButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lanrinoLogo))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.LicenseCodeBox = New System.Windows.Forms.TextBox()
        Me.RegistrationCodeBox = New System.Windows.Forms.TextBox()
        Me.HintTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PurchaseButton = New System.Windows.Forms.Button()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.PurchaseRadio = New System.Windows.Forms.RadioButton()
        Me.AfterPurchaseRadio = New System.Windows.Forms.RadioButton()
        Me.DemoRadio = New System.Windows.Forms.RadioButton()
        Me.InvoiceNumberBox = New System.Windows.Forms.TextBox()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.ActivationCodeLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ResellerBox = New System.Windows.Forms.TextBox()
        Me.ResellerLabel = New System.Windows.Forms.Label()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(8, 4)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(142, 63)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 1
        Me.LogoPictureBox.TabStop = False
        Me.HintTooltip.SetToolTip(Me.LogoPictureBox, "Official Act Translator site")
        '
        'WebsiteLink
        '
        Me.WebsiteLink.Location = New System.Drawing.Point(4, 72)
        Me.WebsiteLink.Name = "WebsiteLink"
        Me.WebsiteLink.Size = New System.Drawing.Size(146, 16)
        Me.WebsiteLink.TabIndex = 2
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "www.translator-addon.example/translator"
        Me.HintTooltip.SetToolTip(Me.WebsiteLink, "Official Act Translator site")
        '
        'LicenseCodeBox
        '
        Me.LicenseCodeBox.Location = New System.Drawing.Point(239, 38)
        Me.LicenseCodeBox.Name = "LicenseCodeBox"
        Me.LicenseCodeBox.Size = New System.Drawing.Size(77, 20)
        Me.LicenseCodeBox.TabIndex = 4
        Me.HintTooltip.SetToolTip(Me.LicenseCodeBox, "Enter the License Code you have received.")
        '
        'RegistrationCodeBox
        '
        Me.RegistrationCodeBox.Enabled = False
        Me.RegistrationCodeBox.Location = New System.Drawing.Point(239, 12)
        Me.RegistrationCodeBox.Name = "RegistrationCodeBox"
        Me.RegistrationCodeBox.Size = New System.Drawing.Size(77, 20)
        Me.RegistrationCodeBox.TabIndex = 5
        Me.HintTooltip.SetToolTip(Me.RegistrationCodeBox, "This is a registration code. Just accept it.")
        '
        'PurchaseButton
        '
        Me.PurchaseButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.PurchaseButton.Location = New System.Drawing.Point(243, 241)
        Me.PurchaseButton.Name = "PurchaseButton"
        Me.PurchaseButton.Size = New System.Drawing.Size(61, 21)
        Me.PurchaseButton.TabIndex = 7
        Me.PurchaseButton.Text = "Ok"
        Me.HintTooltip.SetToolTip(Me.PurchaseButton, "Click Ok to activate the program with the selected eMail address")
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(98, 189)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(206, 20)
        Me.EmailBox.TabIndex = 5
        Me.HintTooltip.SetToolTip(Me.EmailBox, "Geef hier het eMail adres waarnaar de activeringscode gestuurd moet worden.")
        '
        'VersionLabel
        '
        Me.VersionLabel.Location = New System.Drawing.Point(8, 88)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(296, 16)
        Me.VersionLabel.TabIndex = 6
        Me.VersionLabel.Text = "VersionLabel"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.PurchaseRadio)
        Me.OptionsGroup.Controls.Add(Me.AfterPurchaseRadio)
        Me.OptionsGroup.Controls.Add(Me.DemoRadio)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 105)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(292, 78)
        Me.OptionsGroup.TabIndex = 8
        Me.OptionsGroup.TabStop = False
        '
        'PurchaseRadio
        '
        Me.PurchaseRadio.AutoSize = True
        Me.PurchaseRadio.Location = New System.Drawing.Point(6, 32)
        Me.PurchaseRadio.Name = "PurchaseRadio"
        Me.PurchaseRadio.Size = New System.Drawing.Size(68, 17)
        Me.PurchaseRadio.TabIndex = 0
        Me.PurchaseRadio.Text = "na aankoop"
        Me.PurchaseRadio.UseVisualStyleBackColor = True
        '
        'AfterPurchaseRadio
        '
        Me.AfterPurchaseRadio.AutoSize = True
        Me.AfterPurchaseRadio.Location = New System.Drawing.Point(6, 53)
        Me.AfterPurchaseRadio.Name = "AfterPurchaseRadio"
        Me.AfterPurchaseRadio.Size = New System.Drawing.Size(192, 17)
        Me.AfterPurchaseRadio.TabIndex = 0
        Me.AfterPurchaseRadio.Text = "Wil de Act Translator eerst besteden"
        Me.AfterPurchaseRadio.UseVisualStyleBackColor = True
        '
        'DemoRadio
        '
        Me.DemoRadio.AutoSize = True
        Me.DemoRadio.Checked = True
        Me.DemoRadio.Location = New System.Drawing.Point(6, 10)
        Me.DemoRadio.Name = "DemoRadio"
        Me.DemoRadio.Size = New System.Drawing.Size(81, 17)
        Me.DemoRadio.TabIndex = 0
        Me.DemoRadio.TabStop = True
        Me.DemoRadio.Text = "aanschaffing"
        Me.DemoRadio.UseVisualStyleBackColor = True
        '
        'InvoiceNumberBox
        '
        Me.InvoiceNumberBox.Enabled = False
        Me.InvoiceNumberBox.Location = New System.Drawing.Point(98, 241)
        Me.InvoiceNumberBox.Name = "InvoiceNumberBox"
        Me.InvoiceNumberBox.Size = New System.Drawing.Size(139, 20)
        Me.InvoiceNumberBox.TabIndex = 5
        '
        'EmailLabel
        '
        Me.EmailLabel.Location = New System.Drawing.Point(12, 191)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(61, 16)
        Me.EmailLabel.TabIndex = 6
        Me.EmailLabel.Text = "eMailadres"
        '
        'ActivationCodeLabel
        '
        Me.ActivationCodeLabel.Location = New System.Drawing.Point(13, 241)
        Me.ActivationCodeLabel.Name = "ActivationCodeLabel"
        Me.ActivationCodeLabel.Size = New System.Drawing.Size(84, 16)
        Me.ActivationCodeLabel.TabIndex = 6
        Me.ActivationCodeLabel.Text = "Factuurnummer"
        '
        'InfoLabel
        '
        Me.InfoLabel.Location = New System.Drawing.Point(157, 12)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(141, 76)
        Me.InfoLabel.TabIndex = 6
        Me.InfoLabel.Text = "InfoLabel"
        '
        'ResellerBox
        '
        Me.ResellerBox.Location = New System.Drawing.Point(98, 215)
        Me.ResellerBox.Name = "ResellerBox"
        Me.ResellerBox.Size = New System.Drawing.Size(206, 20)
        Me.ResellerBox.TabIndex = 5
        '
        'ResellerLabel
        '
        Me.ResellerLabel.Location = New System.Drawing.Point(13, 215)
        Me.ResellerLabel.Name = "ResellerLabel"
        Me.ResellerLabel.Size = New System.Drawing.Size(84, 16)
        Me.ResellerLabel.TabIndex = 6
        Me.ResellerLabel.Text = "Reseller"
        '
        'lanrinoLogo
        '
        Me.AcceptButton = Me.PurchaseButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ClientSize = New System.Drawing.Size(316, 270)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.PurchaseButton)
        Me.Controls.Add(Me.ResellerLabel)
        Me.Controls.Add(Me.ActivationCodeLabel)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.ResellerBox)
        Me.Controls.Add(Me.InvoiceNumberBox)
        Me.Controls.Add(Me.EmailBox)
        Me.Controls.Add(Me.RegistrationCodeBox)
        Me.Controls.Add(Me.LicenseCodeBox)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "lanrinoLogo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activeringscode"
        Me.TopMost = True
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
