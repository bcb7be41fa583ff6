Public Class PluginTests

    ' The host calls OnLoad; the plug-in's item in the host's main menu opens KiesTaal. With
    ' the hidden strings standing as their keys, OnLoad stops after adding the item.
    <Fact>
    Public Sub OnLoadAddsTheMenuItemThatOpensTheOptionsDialog()
        AppState.LicenseData = Nothing ' as at the host's start: no settings loaded yet
        Using host As New Act.UI.ActApplication()
            Dim plugin As Act.UI.IPlugin = New ACTtranslator.MijnVertaling()
            Record.Exception(Sub() plugin.OnLoad(host))
            host.Show()
            Assert.Same(host, AppState.ActApplication)
            Assert.Equal(1, host.MainMenuStrip.Items.Count)

            Dim opened As KiesTaal = Nothing
            WhenShown(Of KiesTaal)(Sub(options)
                                        opened = options
                                        options.Close()
                                    End Sub)
            host.MainMenuStrip.Items(0).PerformClick()
            Assert.NotNull(opened)
            plugin.OnUnLoad()
        End Using
    End Sub

End Class
