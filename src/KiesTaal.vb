Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Xml

Public Class KiesTaal


    ''' <summary>
    ''' Settings are written only when OK is clicked, so closing the form any other way leaves the
    ''' stored choice unchanged.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        InstellingWegschrijven("Language.act.xml")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes one XML document to the per-user, per-assembly isolated store. It holds a root
    ''' element named after the form's runtime type and one child per RadioButton in
    ''' groupboxLanguages, named after that button, with "True" or "False" as its text.
    ''' InstellingUitlezen matches elements back by button name, so renaming a button loses its
    ''' saved state.
    ''' </summary>
    Public Sub InstellingWegschrijven(ByVal bestandsnaam As String)
        Dim myIsolatedStorage As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly()

        'Maak het Xml-bestand aan in Bestandsnaam
        Dim myIsolatedStorageStream As New IsolatedStorageFileStream( _
            bestandsnaam, FileMode.Create, myIsolatedStorage)

        'Met behulp van een XmlTextWriter en het bestand schrijven
        Dim myXmlTextWriter As New XmlTextWriter( _
            myIsolatedStorageStream, System.Text.Encoding.UTF8)
        myXmlTextWriter.Formatting = Formatting.Indented
        myXmlTextWriter.WriteStartDocument()
        ' The reader never checks the root name; it only compares element names with button names.
        myXmlTextWriter.WriteStartElement(Me.GetType().Name)

        'Doorloop alle Radiobuttons op het formulier
        For Each Item As Object In groupboxLanguages.Controls
            ' Only RadioButtons placed directly in the group box are written; buttons inside
            ' nested containers are skipped.
            If TypeOf Item Is RadioButton Then
                Dim radioKnop As RadioButton = TryCast(Item, RadioButton)
                'Schrijf .Name van de RadioButton en .Checked uit naar het bestand
                myXmlTextWriter.WriteStartElement(radioKnop.Name)
                ' CStr on a Boolean gives "True" or "False", which Boolean.Parse accepts when the
                ' file is read back.
                myXmlTextWriter.WriteString(CStr(radioKnop.Checked))
                myXmlTextWriter.WriteEndElement()
            End If
        Next

        myXmlTextWriter.WriteEndElement()
        ' The writer is flushed and closed before the stream and store, so buffered XML reaches
        ' the file before the stream closes.
        myXmlTextWriter.Flush()
        myXmlTextWriter.Close()
        myIsolatedStorageStream.Close()
        myIsolatedStorage.Close()
    End Sub

    ''' <summary>
    ''' Restores the checked state saved by InstellingWegschrijven. If the file is not in the store,
    ''' the buttons keep the state they had at load.
    ''' </summary>
    Private Sub InstellingUitlezen(ByVal bestandsnaam As String)
        Dim myIsolatedStorage As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly()
        ' The search pattern is the fixed file name, so a match below is possible only when
        ' bestandsnaam equals that name.
        Dim toegangFiles As String() = myIsolatedStorage.GetFileNames("Language.act.xml")

        Dim isFileExists As Boolean = False
        'Zoeken of bestand bestaat
        For Each bestand As String In toegangFiles
            If bestand = bestandsnaam Then
                isFileExists = True
            End If
        Next

        'Als het bestand bestaat
        If isFileExists = True Then
            'Met behulp van een IsolatedStorageFileStream en een XmlTextReader
            Dim myIsolatedStorageStream As New IsolatedStorageFileStream(bestandsnaam, FileMode.Open, myIsolatedStorage)
            Dim xmlReader As New XmlTextReader(myIsolatedStorageStream)
            ' With no resolver, external references in the file are not fetched.
            xmlReader.XmlResolver = Nothing

            'Uitzoeken welk element wordt gelezen
            Do While xmlReader.Read()
                ' Every node read is compared with every button's name. For example, reading
                ' <RbNl>True</RbNl> sets RbNl.Checked, and because radio buttons in one container
                ' exclude each other, the rest are cleared. Boolean.Parse throws on text other
                ' than true or false, and nothing here catches that.
                For Each Item As Object In groupboxLanguages.Controls
                    If TypeOf Item Is RadioButton Then
                        Dim radioKnop As RadioButton = TryCast(Item, RadioButton)

                        If xmlReader.Name = radioKnop.Name Then
                            'De .Name eigenschap kwam overeen met een element dat
                            'eerder naar dit bestand werd weggeschreven
                            'Dus kunnen we nu de waarde uitlezen
                            radioKnop.Checked = Boolean.Parse(xmlReader.ReadString())
                        End If
                    End If
                Next
            Loop

            myIsolatedStorageStream.Close()
            myIsolatedStorage.Close()
        End If
    End Sub

    ''' <summary>
    ''' The saved choice is restored before the Enabled flags are set. RbIt is disabled afterwards,
    ''' so a saved Italian choice still shows as checked but cannot be picked again.
    ''' </summary>
    Private Sub KiesTaal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InstellingUitlezen("Language.act.xml")
        RbCh.Enabled = True
        RbNl.Enabled = True
        EN.Enabled = True
        RbEs.Enabled = True
        RbFr.Enabled = True
        DE.Enabled = True
        RbGr.Enabled = True
        RbIt.Enabled = False
        RbPl.Enabled = True
        RbRu.Enabled = True
        RbSp.Enabled = True
        SW.Enabled = True
        RbCz.Enabled = True
        chkVertalingOphalen.Visible = False
    End Sub

    ''' <summary>
    ''' Opens lanrinoLogo without waiting, with the options group, e-mail, invoice,
    ''' registration-code and reseller fields and their labels hidden.
    ''' </summary>
    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        Dim logos As New lanrinoLogo()
        With logos
            .OptionsGroup.Visible = False
            .EmailBox.Visible = False
            .InvoiceNumberBox.Visible = False
            .RegistrationCodeBox.Visible = False
            .ResellerBox.Visible = False
            .ActivationCodeLabel.Visible = False
            .EmailLabel.Visible = False
            .ResellerLabel.Visible = False
        End With
        logos.Show()
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click

        Dim aboutfrm As New About
        Dim dr As DialogResult = aboutfrm.ShowDialog()
        ' The lanrinoLogo form opens only when About returns OK and AppState.gfsInfo is True.
        If dr = DialogResult.OK AndAlso AppState.gfsInfo Then
            Dim logos As New lanrinoLogo()
            logos.Show()
        End If
    End Sub

    ''' <summary>
    ''' Compares the server file's Last-Modified date with the running assembly's write time. If the
    ''' server file is newer, it downloads the file to the user folder, starts it and offers to
    ''' close the application.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Dim responeLastModified As Date
        Dim localeLastModified As Date

        Try
            'Response van server:
            Dim UpdateFile As String = "http://www.updates.example/accounts/ACTupdate.exe"
            Dim UpdateFileRequest As Net.HttpWebRequest = DirectCast(Net.WebRequest.Create(UpdateFile), Net.HttpWebRequest)
            UpdateFileRequest.Method = "GET"
            Dim UpdateFileResponse As Net.HttpWebResponse = DirectCast(UpdateFileRequest.GetResponse(), Net.HttpWebResponse)
            responeLastModified = UpdateFileResponse.LastModified
            UpdateFileResponse.Close()

            'Local:
            Dim localAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim localFile As New FileInfo(localAssembly.Location)
            localeLastModified = localFile.LastWriteTime


            ' DateSerial keeps only year, month and day. A server file from the next calendar day
            ' counts as newer even if it is only hours later, while any file from the same day
            ' never does.
            responeLastModified = DateSerial(Year(responeLastModified), Month(responeLastModified), DateAndTime.Day(responeLastModified))
            localeLastModified = DateSerial(Year(localeLastModified), Month(localeLastModified), DateAndTime.Day(localeLastModified))

            'Local ouder dan server
            If responeLastModified > localeLastModified Then
                'Download:
                Dim myWebClient As New Net.WebClient()

                ' HOMEPATH is used only when USERPROFILE is empty. IIf evaluates both calls and
                ' returns Object, hence the ToString below.
                Dim GebruikersMap As Object = IIf(Environ("USERPROFILE") <> String.Empty, Environ("USERPROFILE"), Environ("HOMEPATH"))
                Dim DownloadFileName As String

                DownloadFileName = GebruikersMap.ToString() & "\ACTupdate.exe"

                myWebClient.DownloadFile(UpdateFile, DownloadFileName)

                'Start het installatieprogramma:
                System.Diagnostics.Process.Start(DownloadFileName)

                ' Me.Close does not end this method, so the message box below still appears.
                ' Clicking OK there closes AppState.ActApplication.
                AppState.GebeurtenisLog_Opslaan("Update succes", "Update")
                Me.Close()

                If MsgBox("Afhankelijk van uw printer instellingen, duurt een update +/- 15 min." & vbNewLine & vbNewLine & _
     "Druk in overeenkomst hiermee op de OK knop, en het programma sluit af." & vbNewLine & vbNewLine & _
     "Opnieuw opstarten van de update gaat als volgt:" & vbNewLine & "1.Kies voor vertalen" & vbNewLine & _
     "2.Kies 1 van de 2 registratie mogelijkheden." & vbNewLine & "3.Kies voor gebruik update." & vbNewLine & _
     "4.Klik op de Update knop." & vbNewLine & vbNewLine & "Bij deze update is uw database NIET beschadigd!", MsgBoxStyle.Information, "Update") = MsgBoxResult.Ok Then
                    AppState.ActApplication.Close()
                End If
            Else
                ' Logged when the server date is not later than the local one, meaning nothing is
                ' downloaded.
                AppState.GebeurtenisLog_Opslaan("Actuele versie", "Update")
            End If

        Catch ex As Exception
            ' Any failure in the request, download or process start ends here and is logged with
            ' this one fixed message.
            AppState.GebeurtenisLog_Opslaan("Geen download verbinding met het internet", "Update")
        End Try
    End Sub
End Class
