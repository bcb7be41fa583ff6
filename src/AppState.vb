Imports System.IO

''' <summary>
''' What the plug-in's parts share: the host window, the settings and licence table, the
''' notification popup and the event log.
''' </summary>
Public Module AppState

    Public ActApplication As Act.UI.ActApplication
    Public LicenseData As Hashtable
    Public al As Boolean
    Public gfsInfo As Boolean
    Public MonthCode As String
    Public MaintenanceYears As Integer
    Public Notifier As TaskBarNotifier

    Private _lastText As String
    Private _lastTitle As String

    ''' <summary>Shows the notification popup with this title and text for a few seconds.</summary>
    Public Sub an(ByVal text As String, ByVal title As String)
        _lastText = text
        _lastTitle = title
        an()
    End Sub

    ''' <summary>Shows the last notification again.</summary>
    Public Sub an()
        Notifier.Show(_lastTitle, _lastText, 5000)
    End Sub

    ''' <summary>Appends a dated line "source: message" to the plug-in's log in the user's application-data folder.</summary>
    Public Sub GebeurtenisLog_Opslaan(ByVal message As String, ByVal source As String)
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Directory.CreateDirectory(folder)
        Dim logFile As String = Path.Combine(folder, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & ".log")
        File.AppendAllText(logFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & source & ": " & message & Environment.NewLine)
    End Sub

End Module
