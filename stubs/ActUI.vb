' Stand-in for the CRM host program's SDK (namespace Act.UI): the plug-in interface that the host
' calls, the host's main window and its idle page. The host itself is not rebuilt.
Namespace Act.UI

    ''' <summary>What the host calls on each plug-in: OnLoad once it has made its main window, OnUnLoad when it closes.</summary>
    Public Interface IPlugin
        Sub OnLoad(ByVal application As ActApplication)
        Sub OnUnLoad()
    End Interface

    ''' <summary>The host's main window, with its main menu strip and the name of the view it shows.</summary>
    Public Class ActApplication
        Inherits Form

        Public Property CurrentViewName As String = String.Empty

        Public Sub New()
            Dim menu As New MenuStrip()
            menu.Name = "MainMenu"
            Controls.Add(menu)
            MainMenuStrip = menu
            Text = "Host"
            Size = New Size(640, 420)
        End Sub
    End Class

    ''' <summary>The page the host shows when no view is open; the host puts its web browser in it.</summary>
    Public Class IdlePage
        Inherits UserControl
    End Class

End Namespace
