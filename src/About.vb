''' <summary>
''' The about box: the product's name and version, read from the assembly, and an OK button.
''' </summary>
Public Class About
    Inherits Form

    Friend WithEvents OkButton As New Button()

    Public Sub New()
        Dim assemblyName As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly.GetName()
        Dim productLabel As New Label()
        productLabel.AutoSize = True
        productLabel.Location = New Point(12, 12)
        productLabel.Text = assemblyName.Name & " v" & assemblyName.Version.ToString

        OkButton.Text = "OK"
        OkButton.DialogResult = DialogResult.OK
        OkButton.Location = New Point(200, 50)

        Text = assemblyName.Name
        ClientSize = New Size(280, 85)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = OkButton
        Controls.Add(productLabel)
        Controls.Add(OkButton)
    End Sub

End Class
