''' <summary>
''' The about box: the product's name and version, read from the assembly, and an OK button.
''' </summary>
Public Class About
    Inherits Form

    ''' <summary>
    ''' The name and version come from the assembly that holds this code, which is the plug-in
    ''' rather than the host program.
    ''' </summary>
    Public Sub New()
        Dim assemblyName As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly.GetName()
        Dim productLabel As New Label()
        productLabel.AutoSize = True
        productLabel.Location = New Point(12, 12)
        productLabel.Text = assemblyName.Name & " v" & assemblyName.Version.ToString

        Dim okButton As New Button()
        okButton.Text = "OK"
        ' With DialogResult OK the button closes the form when it is shown by ShowDialog, and
        ' AcceptButton lets Enter, or a caller of AcceptButton.PerformClick, press it.
        okButton.DialogResult = DialogResult.OK
        okButton.Location = New Point(200, 50)

        Text = assemblyName.Name
        ClientSize = New Size(280, 85)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = okButton
        Controls.Add(productLabel)
        Controls.Add(okButton)
    End Sub

End Class
