' Stands in for the CRM host program: it makes the host's main window, loads every assembly in
' its own folder, makes each class that implements Act.UI.IPlugin and calls its OnLoad, runs the
' window, and calls OnUnLoad on each plug-in when the window closes. A plug-in that throws is
' reported in a message box and the host goes on.
Imports System.IO
Imports System.Reflection

Module HostExample

    Private _window As Act.UI.ActApplication

    Sub Main()
        Application.EnableVisualStyles()
        _window = New Act.UI.ActApplication()
        Dim plugins As New List(Of Act.UI.IPlugin)

        Dim folder As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)
        For Each file As String In Directory.GetFiles(folder, "*.dll")
            For Each candidate As Type In PublicTypes(file)
                If GetType(Act.UI.IPlugin).IsAssignableFrom(candidate) AndAlso candidate.IsClass AndAlso Not candidate.IsAbstract Then
                    Dim plugin As Act.UI.IPlugin = CType(Activator.CreateInstance(candidate), Act.UI.IPlugin)
                    plugins.Add(plugin)
                    Try
                        plugin.OnLoad(_window)
                    Catch ex As Exception
                        Report(candidate, "OnLoad", ex)
                    End Try
                End If
            Next
        Next

        Application.Run(_window)

        For Each plugin As Act.UI.IPlugin In plugins
            Try
                plugin.OnUnLoad()
            Catch ex As Exception
                Report(plugin.GetType, "OnUnLoad", ex)
            End Try
        Next
    End Sub

    ''' <summary>The public types of the assembly that could be loaded; here the WPF ones cannot.</summary>
    Private Function PublicTypes(ByVal file As String) As IEnumerable(Of Type)
        Try
            Return Assembly.LoadFrom(file).GetExportedTypes()
        Catch ex As ReflectionTypeLoadException
            Return ex.Types.Where(Function(found) found IsNot Nothing)
        End Try
    End Function

    Private Sub Report(ByVal plugin As Type, ByVal member As String, ByVal ex As Exception)
        MessageBox.Show(plugin.FullName & "." & member & ": " & ex.GetType.FullName & ": " & ex.Message, _window.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Module
