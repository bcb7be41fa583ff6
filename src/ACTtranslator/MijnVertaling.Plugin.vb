Namespace ACTtranslator
Partial Public Class MijnVertaling

    Private _watcher As WindowWatcher

    ''' <summary>
    ''' Called by the host once its main window is made: adds the menu item of the options dialog,
    ''' runs the licence check and, while it passes, starts translating the host's windows.
    ''' </summary>
    Public Sub OnLoad(ByVal application As Act.UI.ActApplication) Implements Act.UI.IPlugin.OnLoad
        AppState.ActApplication = application

        Dim optionsItem As New ToolStripMenuItem(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
        AddHandler optionsItem.Click, AddressOf OpenOptions
        application.MainMenuStrip.Items.Add(optionsItem)

        LoadSettings()
        _registrationForm = New lanrinoLogo()

        Dim licensed As Boolean = IsRegVoorDemo(True)
        AppState.gfsInfo = IsDemoTerm
        If licensed Then
            ReadActiveUserName()
            _watcher = New WindowWatcher()
            AddHandler _watcher.SchermGeladen, AddressOf TranslateWindowByEvent
            AddHandler _watcher.SchermGemaakt, AddressOf TranslateHostedForm
            _watcher.Install()
            ProcessControls()
        End If
    End Sub

    Public Sub OnUnLoad() Implements Act.UI.IPlugin.OnUnLoad
        ' No watcher was made when OnLoad stopped before it or the licence check failed.
        If _watcher IsNot Nothing Then
            _watcher.Uninstall()
        End If
    End Sub

    Private Sub OpenOptions(ByVal sender As Object, ByVal e As EventArgs)
        Using options As New KiesTaal()
            options.ShowDialog(AppState.ActApplication)
        End Using
    End Sub

    ''' <summary>
    ''' The address of the page in the chosen language where there is a translation for it, else
    ''' the address unchanged.
    ''' </summary>
    Private Function TranslateUrl(ByVal url As Uri) As Uri
        Dim translated As String = LookupText(url.ToString)
        If translated IsNot Nothing Then
            Return New Uri(translated)
        End If
        Return url
    End Function

End Class
End Namespace
