<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KiesTaal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.groupboxLanguages = New System.Windows.Forms.GroupBox()
        Me.RbCh = New System.Windows.Forms.RadioButton()
        Me.RbGr = New System.Windows.Forms.RadioButton()
        Me.RbEs = New System.Windows.Forms.RadioButton()
        Me.RbRu = New System.Windows.Forms.RadioButton()
        Me.SW = New System.Windows.Forms.RadioButton()
        Me.RbSp = New System.Windows.Forms.RadioButton()
        Me.RbPl = New System.Windows.Forms.RadioButton()
        Me.RbFr = New System.Windows.Forms.RadioButton()
        Me.DE = New System.Windows.Forms.RadioButton()
        Me.RbNl = New System.Windows.Forms.RadioButton()
        Me.EN = New System.Windows.Forms.RadioButton()
        Me.RbIt = New System.Windows.Forms.RadioButton()
        Me.chkVertalingOphalen = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RbCz = New System.Windows.Forms.RadioButton()
        Me.groupboxLanguages.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(206, 157)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(60, 27)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'groupboxLanguages
        '
        Me.groupboxLanguages.Controls.Add(Me.RbCz)
        Me.groupboxLanguages.Controls.Add(Me.RbCh)
        Me.groupboxLanguages.Controls.Add(Me.RbGr)
        Me.groupboxLanguages.Controls.Add(Me.RbEs)
        Me.groupboxLanguages.Controls.Add(Me.RbRu)
        Me.groupboxLanguages.Controls.Add(Me.SW)
        Me.groupboxLanguages.Controls.Add(Me.RbSp)
        Me.groupboxLanguages.Controls.Add(Me.RbPl)
        Me.groupboxLanguages.Controls.Add(Me.RbFr)
        Me.groupboxLanguages.Controls.Add(Me.DE)
        Me.groupboxLanguages.Controls.Add(Me.RbNl)
        Me.groupboxLanguages.Controls.Add(Me.EN)
        Me.groupboxLanguages.Location = New System.Drawing.Point(8, 39)
        Me.groupboxLanguages.Name = "groupboxLanguages"
        Me.groupboxLanguages.Size = New System.Drawing.Size(192, 146)
        Me.groupboxLanguages.TabIndex = 1
        Me.groupboxLanguages.TabStop = False
        Me.groupboxLanguages.Text = "Talen:"
        '
        'RbCh
        '
        Me.RbCh.AutoSize = True
        Me.RbCh.Location = New System.Drawing.Point(15, 22)
        Me.RbCh.Name = "CH"
        Me.RbCh.Size = New System.Drawing.Size(63, 17)
        Me.RbCh.TabIndex = 4
        Me.RbCh.TabStop = True
        Me.RbCh.Text = "China"
        Me.RbCh.UseVisualStyleBackColor = True
        '
        'RbGr
        '
        Me.RbGr.AutoSize = True
        Me.RbGr.Location = New System.Drawing.Point(94, 41)
        Me.RbGr.Name = "GR"
        Me.RbGr.Size = New System.Drawing.Size(54, 17)
        Me.RbGr.TabIndex = 3
        Me.RbGr.TabStop = True
        Me.RbGr.Text = "Greek"
        Me.RbGr.UseVisualStyleBackColor = True
        '
        'RbEs
        '
        Me.RbEs.AutoSize = True
        Me.RbEs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbEs.Location = New System.Drawing.Point(15, 98)
        Me.RbEs.Name = "ES"
        Me.RbEs.Size = New System.Drawing.Size(66, 17)
        Me.RbEs.TabIndex = 2
        Me.RbEs.TabStop = True
        Me.RbEs.Text = "Spanish"
        Me.RbEs.UseVisualStyleBackColor = True
        '
        'RbRu
        '
        Me.RbRu.AutoSize = True
        Me.RbRu.Location = New System.Drawing.Point(94, 79)
        Me.RbRu.Name = "RU"
        Me.RbRu.Size = New System.Drawing.Size(63, 17)
        Me.RbRu.TabIndex = 1
        Me.RbRu.TabStop = True
        Me.RbRu.Text = "Russian"
        Me.RbRu.UseVisualStyleBackColor = True
        '
        'SW
        '
        Me.SW.AutoSize = True
        Me.SW.Location = New System.Drawing.Point(94, 117)
        Me.SW.Name = "SW"
        Me.SW.Size = New System.Drawing.Size(65, 17)
        Me.SW.TabIndex = 1
        Me.SW.TabStop = True
        Me.SW.Text = "Swedish"
        Me.SW.UseVisualStyleBackColor = True
        '
        'RbSp
        '
        Me.RbSp.AutoSize = True
        Me.RbSp.Location = New System.Drawing.Point(94, 98)
        Me.RbSp.Name = "SP"
        Me.RbSp.Size = New System.Drawing.Size(63, 17)
        Me.RbSp.TabIndex = 1
        Me.RbSp.TabStop = True
        Me.RbSp.Text = "Slovak"
        Me.RbSp.UseVisualStyleBackColor = True
        '
        'RbPl
        '
        Me.RbPl.AutoSize = True
        Me.RbPl.Location = New System.Drawing.Point(94, 60)
        Me.RbPl.Name = "PL"
        Me.RbPl.Size = New System.Drawing.Size(53, 17)
        Me.RbPl.TabIndex = 0
        Me.RbPl.TabStop = True
        Me.RbPl.Text = "Polish"
        Me.RbPl.UseVisualStyleBackColor = True
        '
        'RbFr
        '
        Me.RbFr.AutoSize = True
        Me.RbFr.Location = New System.Drawing.Point(15, 117)
        Me.RbFr.Name = "FR"
        Me.RbFr.Size = New System.Drawing.Size(58, 17)
        Me.RbFr.TabIndex = 0
        Me.RbFr.TabStop = True
        Me.RbFr.Text = "French"
        Me.RbFr.UseVisualStyleBackColor = True
        '
        'DE
        '
        Me.DE.AutoSize = True
        Me.DE.Location = New System.Drawing.Point(94, 22)
        Me.DE.Name = "DE"
        Me.DE.Size = New System.Drawing.Size(62, 17)
        Me.DE.TabIndex = 0
        Me.DE.TabStop = True
        Me.DE.Text = "Duitse"
        Me.DE.UseVisualStyleBackColor = True
        '
        'RbNl
        '
        Me.RbNl.AutoSize = True
        Me.RbNl.Location = New System.Drawing.Point(15, 60)
        Me.RbNl.Name = "NL"
        Me.RbNl.Size = New System.Drawing.Size(54, 17)
        Me.RbNl.TabIndex = 0
        Me.RbNl.TabStop = True
        Me.RbNl.Text = "Dutch"
        Me.RbNl.UseVisualStyleBackColor = True
        '
        'EN
        '
        Me.EN.AutoSize = True
        Me.EN.Location = New System.Drawing.Point(15, 79)
        Me.EN.Name = "EN"
        Me.EN.Size = New System.Drawing.Size(59, 17)
        Me.EN.TabIndex = 0
        Me.EN.TabStop = True
        Me.EN.Text = "English"
        Me.EN.UseVisualStyleBackColor = True
        '
        'RbIt
        '
        Me.RbIt.AutoSize = True
        Me.RbIt.Location = New System.Drawing.Point(206, 118)
        Me.RbIt.Name = "IT"
        Me.RbIt.Size = New System.Drawing.Size(53, 17)
        Me.RbIt.TabIndex = 0
        Me.RbIt.TabStop = True
        Me.RbIt.Text = "view"
        Me.RbIt.UseVisualStyleBackColor = True
        Me.RbIt.Visible = False
        '
        'chkVertalingOphalen
        '
        Me.chkVertalingOphalen.Location = New System.Drawing.Point(206, 27)
        Me.chkVertalingOphalen.Name = "chkVertalingOphalen"
        Me.chkVertalingOphalen.Size = New System.Drawing.Size(76, 56)
        Me.chkVertalingOphalen.TabIndex = 2
        Me.chkVertalingOphalen.Text = "Werk bestand passief" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "als het voltooid is."
        Me.chkVertalingOphalen.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(275, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem, Me.InfoToolStripMenuItem, Me.UpdateToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.RegisterToolStripMenuItem.Text = "Registreer"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdatToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'RbCz
        '
        Me.RbCz.AutoSize = True
        Me.RbCz.Location = New System.Drawing.Point(15, 41)
        Me.RbCz.Name = "CZ"
        Me.RbCz.Size = New System.Drawing.Size(55, 17)
        Me.RbCz.TabIndex = 4
        Me.RbCz.TabStop = True
        Me.RbCz.Text = "Czeck"
        Me.RbCz.UseVisualStyleBackColor = True
        '
        'KiesTaal
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 197)
        Me.Controls.Add(Me.chkVertalingOphalen)
        Me.Controls.Add(Me.groupboxLanguages)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RbIt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KiesTaal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Programma opties"
        Me.groupboxLanguages.ResumeLayout(False)
        Me.groupboxLanguages.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents groupboxLanguages As System.Windows.Forms.GroupBox
    Friend WithEvents DE As System.Windows.Forms.RadioButton
    Friend WithEvents RbNl As System.Windows.Forms.RadioButton
    Friend WithEvents EN As System.Windows.Forms.RadioButton
    Friend WithEvents RbFr As System.Windows.Forms.RadioButton
    Friend WithEvents chkVertalingOphalen As System.Windows.Forms.CheckBox
    Friend WithEvents RbPl As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RbSp As System.Windows.Forms.RadioButton
    Friend WithEvents RbIt As System.Windows.Forms.RadioButton
    Friend WithEvents RbRu As System.Windows.Forms.RadioButton
    Friend WithEvents RbEs As System.Windows.Forms.RadioButton
    Friend WithEvents RbGr As System.Windows.Forms.RadioButton
    Friend WithEvents RbCh As System.Windows.Forms.RadioButton
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SW As System.Windows.Forms.RadioButton
    Friend WithEvents RbCz As System.Windows.Forms.RadioButton
End Class
