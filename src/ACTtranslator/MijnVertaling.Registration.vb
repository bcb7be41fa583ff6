Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Net
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Xml

Namespace ACTtranslator

	Partial Public Class MijnVertaling

#Region "FIELDS"
		''' <summary>
		''' InstallDate, RegistrationKey and UnlockCode are working copies that CheckTrialExpired
		''' and IsRegVoorDemo read from AppState.LicenseData. The hashtable is the copy that
		''' SaveSettings persists, so a change made only to these fields is not stored.
		''' </summary>
		Private InstallDate As String
		Private RegistrationKey As String
		Private UnlockCode As String
		''' <summary>
		''' This is the result of IsRegVoorDemo. It is also set to True when SendRegistrationRequest
		''' accepts an unlock answer.
		''' </summary>
		Private IsRegistered As Boolean
		''' <summary>
		''' OnLoad copies this into AppState.gfsInfo right after the licence check. It is True only
		''' on the trial branches of IsRegVoorDemo.
		''' </summary>
		Private IsDemoTerm As Boolean
		''' <summary>
		''' This is the start counter kept under a LicenseData key. It is raised only when
		''' CheckTrialExpired gets True. Its Select tests below 100 and above 100, so exactly 100
		''' matches no Case and the function returns Nothing.
		''' </summary>
		Private trialPeriod As Integer
		Public StoreFileName As String
		Private lastver As String
		Private CustomerName As String
		Private ProductLanguage As String
		Private RegVia As String
		Private ProductKey As String
		Private OrganizationName As String
		Private ContactEmail As String
		Private Taal As String
		''' <summary>
		''' ShowRegistrationDialog sends this code when the e-mail box holds five characters or
		''' fewer.
		''' </summary>
		Private bewaarGekozenRegCode As String
		''' <summary>
		''' ProcessControls resets this to a fixed default. ReadActiveUserName replaces it with the
		''' name of the first XML element whose content parses as True.
		''' </summary>
		Private RegSortingFieldName As String
		''' <summary>
		''' OnLoad creates this once, and every ShowRegistrationDialog call reuses it, so its text
		''' boxes keep what was typed last time.
		''' </summary>
		Private _registrationForm As lanrinoLogo
#End Region

		''' <summary>
		''' Each definition gets two lookups built from a shared prefix, its ID and a field suffix.
		''' In VB a Nothing result compares equal to String.Empty, so a missing translation leaves
		''' Description or Name unchanged.
		''' </summary>
		Private Sub UpdateWorkflowDefinitions(ByVal manager As Act.UI.Workflow.UIWorkflowManager)

			If manager.Definitions.Count > 0 Then

				For i As Integer = 0 To manager.Definitions.Count - 1

					Dim vertaling As String = LookupText(StringResources.bytf(-1247059486) & manager.Definitions(i).ID.ToString & StringResources.bytf(-1247056217))
					If Not vertaling = String.Empty Then manager.Definitions(i).Description = vertaling

					Dim VertaaldeNaam As String = LookupText(StringResources.bytf(-1247059486) & manager.Definitions(i).ID.ToString & StringResources.bytf(-1247059029))
					If Not VertaaldeNaam = String.Empty Then manager.Definitions(i).Name = VertaaldeNaam

				Next
			End If

		End Sub

		''' <summary>
		''' The element is read and written late-bound through CallByName, using property names from
		''' StringResources. A translation is applied only when one exists and the element's read
		''' property is not empty.
		''' </summary>
		Private Sub ApplyLateBoundText(ByVal element As Object, ByVal key As String)

			Dim translation As String = LookupText(key)

			' And does not short-circuit, so the property read runs even when there is no
			' translation. A missing property throws out of this method.
			If (Not translation = String.Empty) And CallByName(element, StringResources.bytf(-1247059175), CallType.Get) <> String.Empty Then

				' When the translation contains the marker, ResolveTranslation puts the number
				' taken from the element's current value into it before the write.
				If InStr(translation, StringResources.bytf(-1247058554)) > 0 Then
					translation = ResolveTranslation(translation, CallByName(element, StringResources.bytf(-1247059175), CallType.Get))
				End If

				CallByName(element, StringResources.bytf(-1247059135), CallType.Let, translation)

			Else
				' ReservedHook has an empty body, so this branch only evaluates its argument. The
				' late-bound read can still throw.
				ReservedHook(NormalizeText(key) & StringResources.bytf(-1247057360) & CallByName(element, StringResources.bytf(-1247059135), CallType.Get))
			End If

		End Sub

		''' <summary>
		''' This works like ApplyLateBoundText but reads and writes a single property. It has no
		''' check that the current value is non-empty.
		''' </summary>
		Private Sub ApplyLateBoundValue(ByVal element As Object, ByVal key As String)

			Dim translation As String = LookupText(key)

			If (Not translation = String.Empty) Then

				If InStr(translation, StringResources.bytf(-1247058554)) > 0 Then
					translation = ResolveTranslation(translation, CallByName(element, StringResources.bytf(-1247057336), CallType.Get))
				End If

				CallByName(element, StringResources.bytf(-1247057336), CallType.Let, translation)

			Else
				ReservedHook(NormalizeText(key) & StringResources.bytf(-1247057360) & CallByName(element, StringResources.bytf(-1247057336), CallType.Get))
			End If

		End Sub

		''' <summary>
		''' Errors from the setter are swallowed. The late-bound read in the Else branch has no
		''' guard and can throw to the caller.
		''' </summary>
		Private Sub TrySetLateBoundValue(ByVal element As Object, ByVal key As String)

			If LookupText(key) <> String.Empty Then
				Try
					CallByName(element, StringResources.bytf(-1247056206), CallType.Let, LookupText(key))
				Catch ex As Exception
				End Try
			Else
				ReservedHook(NormalizeText(key) & StringResources.bytf(-1247057360) & CallByName(element, StringResources.bytf(-1247056206), CallType.Get))
			End If

		End Sub

#Region "subroutines"

		''' <summary>
		''' OnLoad calls this after ReadActiveUserName, so the default assigned here replaces the
		''' field name that call stored.
		''' </summary>
		Private Sub ProcessControls()
			RegSortingFieldName = StringResources.bytf(-1247053212)
			' The CType throws unless the host application object is a Windows Forms control. Only
			' its direct children are passed on.
			For Each ctl As System.Windows.Forms.Control In CType(AppState.ActApplication, System.Windows.Forms.Control).Controls
				TranslateControl(ctl)
			Next

		End Sub

		''' <summary>
		''' FileMode.Create truncates the file, and Finally closes the stream even when Serialize
		''' throws. The store object is opened only so that it can be closed afterwards.
		''' </summary>
		Private Sub SaveSettingsToStorage(ByVal thisHash As Hashtable)

			Dim myIsolatedStorageFile As IsolatedStorageFile = IsolatedStorageFile.GetStore( _
			IsolatedStorageScope.User Or IsolatedStorageScope.Assembly, Nothing, Nothing)

			Dim objIsolatedStorageStream As New IsolatedStorageFileStream( _
				StringResources.bytf(-1247056193), FileMode.Create)

			Dim formatter As IFormatter = New BinaryFormatter
			Try
				formatter.Serialize(objIsolatedStorageStream, thisHash)
			Finally
				objIsolatedStorageStream.Close()
			End Try

			' sluit storagefile
			myIsolatedStorageFile.Close()
		End Sub

		''' <summary>
		''' The hashtable is written twice, to isolated storage and to a hidden folder under the
		''' roaming AppData folder. Each write sits in its own Try, so one failing does not stop the
		''' other, and all errors are dropped.
		''' </summary>
		Private Sub SaveSettings(ByVal thisHash As Hashtable)

			Try
				'opslaan in isolated storage
				Dim objIsolatedStorageStream As New IsolatedStorageFileStream( _
					StringResources.bytf(-1247056244), _
					System.IO.FileMode.OpenOrCreate, _
					System.IO.FileAccess.ReadWrite)

				' OpenOrCreate does not truncate. A shorter graph leaves old bytes after its end,
				' which Deserialize does not read.
				Dim formatter As IFormatter = New BinaryFormatter
				formatter.Serialize(objIsolatedStorageStream, thisHash)
				objIsolatedStorageStream.Close()

			Catch ex As Exception
			End Try
			Try
				'opslaan in app_data
				Dim thipath As String = GetStoreUserName()
				Dim dataPath As String

				' The folder is AppData plus the tail of the isolated store's root path, from the
				' last separator onward. If the separator is absent, InStrRev gives 0, Mid throws
				' on a start of 0, and the Catch ends the write.
				dataPath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & Mid(thipath, InStrRev(thipath, StringResources.bytf(-1247056231)), 500)

				Dim dfFullName As String = dataPath & StringResources.bytf(-1247053487) & StoreFileName

				' The Hidden attribute is set only when the data file does not exist yet, so an
				' existing folder keeps its current attributes.
				If Not File.Exists(dfFullName) Then
					Directory.CreateDirectory(dataPath)
					Dim d As New DirectoryInfo(dataPath)
					d.Attributes = FileAttributes.Hidden
				End If

				Dim objIsolatedStorageStream As New System.IO.FileStream( _
				dfFullName, System.IO.FileMode.OpenOrCreate)

				Dim formatter As IFormatter = New BinaryFormatter
				formatter.Serialize(objIsolatedStorageStream, thisHash)
				objIsolatedStorageStream.Close()

			Catch ex As Exception
			End Try
		End Sub

		''' <summary>
		''' Reflection reads a property of the user-assembly store, public or not, and returns its
		''' text. If the property is not found, prop is Nothing and GetValue throws. SaveSettings
		''' catches that; LoadSettings does not.
		''' </summary>
		Private Function GetStoreUserName() As String
			Dim appPath As String = String.Empty
			Using Store As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly
				Dim prop As PropertyInfo = Store.GetType.GetProperty(StringResources.bytf(-1247056144), _
				 BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
				Dim rootValue As Object = prop.GetValue(Store, Nothing)
				appPath = rootValue.ToString()
			End Using
			Return appPath
		End Function

		''' <summary>
		''' Settings come from the isolated storage file first. The AppData copy is used only when
		''' that gives nothing, and a new empty Hashtable only when the AppData file is absent. The
		''' result is kept in AppState.LicenseData as well as returned.
		''' </summary>
		Private Function LoadSettings() As Hashtable
			Dim objIsolatedStorageStream As New IsolatedStorageFileStream( _
				StringResources.bytf(-1247056244), _
				FileMode.OpenOrCreate)

			Dim HT_learned As Hashtable = Nothing

			Dim formatter As IFormatter = New BinaryFormatter

			If Not objIsolatedStorageStream Is Nothing Then
				' On first run OpenOrCreate makes an empty file, and its zero length skips
				' deserialization.
				If objIsolatedStorageStream.Length > 0 Then
					Try
						AppState.LicenseData = formatter.Deserialize(objIsolatedStorageStream)
					Catch
					End Try
				End If
			End If

			objIsolatedStorageStream.Close()
			' If AppState.LicenseData already holds a table from an earlier call, the AppData
			' fallback is skipped. If the AppData file exists but is empty or unreadable,
			' LicenseData stays Nothing.
			If AppState.LicenseData Is Nothing Then

				'of eerder opgeslagen in AppData
				Dim thisApppath As String = GetStoreUserName()
				Dim dfpath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & Mid(thisApppath, InStrRev(thisApppath, StringResources.bytf(-1247056231)), 500)
				Dim dataFileFullName As String = dfpath & StoreFileName

				If System.IO.File.Exists(dataFileFullName) Then
					Dim strStream As New FileStream(dataFileFullName, FileMode.OpenOrCreate)

					If Not strStream Is Nothing Then
						If strStream.Length > 0 Then
							Try
								AppState.LicenseData = formatter.Deserialize(strStream)
							Catch
							End Try
						End If
					End If
					strStream.Close()
				Else
					AppState.LicenseData = New Hashtable
				End If

			End If

			Return AppState.LicenseData

		End Function
#End Region

#Region "icm registratie"

		''' <summary>
		''' If the named file is not in the user-assembly store, Nothing is returned and
		''' RegSortingFieldName is left unchanged.
		''' </summary>
		Private Function ReadActiveUserName() As Object

			Dim gotnewRegNr As Boolean = True

			Dim ErisIsolation As IsolatedStorageFile
			Dim files() As String
			Dim boola As Boolean
			Dim strOneName As String
			ErisIsolation = IsolatedStorageFile.GetUserStoreForAssembly
			files = ErisIsolation.GetFileNames(StringResources.bytf(-1247052921))

			boola = False

			For Each strOneName In files
				If strOneName = StringResources.bytf(-1247052886) Then
					boola = True
				End If
			Next

			If Not boola Then Return Nothing

			Dim losStream As New IsolatedStorageFileStream(StringResources.bytf(-1247052886), System.IO.FileMode.Open, ErisIsolation)
			Dim objreader As New XmlTextReader(losStream)

			' ReadString returns an element's text. Text other than "True" or "False" makes Parse
			' throw, and the empty Catch moves on to the next node. The first True match ends the
			' scan.
			While objreader.Read()
				Try
					Dim theCheck As Boolean = Boolean.Parse(objreader.ReadString)
					If Not theCheck Then Continue While
					If theCheck = gotnewRegNr Then
						RegSortingFieldName = objreader.Name
						Exit While
					Else
						Continue While
					End If
				Catch exc As Exception
				End Try
			End While
			losStream.Close()
			ErisIsolation.Close()

			Return RegSortingFieldName
		End Function

		''' <summary>
		''' The request URL is built from a fixed base and parameter names, followed by licence,
		''' user, machine and product values. The method returns True after any completed exchange
		''' with the server, even one that does not unlock.
		''' </summary>
		Private Function SendRegistrationRequest(ByVal ThisRegNr As String, ByVal slaNummerOp As Boolean, ByVal IdNr As String) As Boolean

			Dim thisVersion As String = ReadActiveUserName()

			Dim url As String = StringResources.bytf(-1247056188)
			url = url & StringResources.bytf(-1247056073) & AppState.LicenseData(StringResources.bytf(-1247054879))
			url = url & StringResources.bytf(-1247056125) & lastver
			url = url & StringResources.bytf(-1247056111) & CustomerName
			url = url & StringResources.bytf(-1247056025) & ThisRegNr
			url = url & StringResources.bytf(-1247056006) & System.Environment.MachineName.ToString & StringResources.bytf(-1247053421) & System.Environment.UserName.ToString
			url = url & StringResources.bytf(-1247056059) & System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString()
			url = url & StringResources.bytf(-1247056043) & OrganizationName
			url = url & StringResources.bytf(-1247055963) & ContactEmail
			url = url & StringResources.bytf(-1247055943) & thisVersion
			url = url & StringResources.bytf(-1247055985) & Taal
			url = url & StringResources.bytf(-1247055971) & ProductLanguage
			url = url & StringResources.bytf(-1247055889) & RegVia
			url = url & StringResources.bytf(-1247055878) & ProductKey

			If AppState.LicenseData(StringResources.bytf(-1247053990)) <> String.Empty Then
				url = url & StringResources.bytf(-1247055931) & AppState.LicenseData(StringResources.bytf(-1247053990))
			End If

			If Not IdNr = String.Empty Then
				url = url & StringResources.bytf(-1247055910) & IdNr
				' The ID and registration number are stored and saved before the request is sent,
				' so they persist even when the server cannot be reached.
				AppState.LicenseData(StringResources.bytf(-1247054853)) = IdNr
			End If
			AppState.LicenseData(StringResources.bytf(-1247053966)) = ThisRegNr

			SaveSettings(AppState.LicenseData)

			Dim uriString As New Uri(url)

			' Create a new WebRequest object to the mentioned URL.
			Dim myWebRequest As WebRequest = System.Net.WebRequest.Create(uriString)

			Try
				' WebResponse represents the response came from server for the request made.
				Dim myWebResponse As WebResponse = myWebRequest.GetResponse()
				' Assign the response object of 'HttpWebRequest' to a 'HttpWebResponse' variable.
				Using myHttpWebResponse As HttpWebResponse = CType(myWebRequest.GetResponse(), HttpWebResponse)

					If (myHttpWebResponse.StatusCode = HttpStatusCode.OK) Then

						myHttpWebResponse.GetResponseStream()
						' Get the response stream.
						Dim ReceiveStream As Stream = myHttpWebResponse.GetResponseStream()
						' Read the response stream.
						Dim responseReader As New StreamReader(ReceiveStream)
						Dim strResponse As String = responseReader.ReadToEnd()
						' An answer is accepted when its third character equals the first
						' character of RegistrationKey and its first four characters are not the
						' demo prefix. For example, key "QWER…" and answer "xyQ…" match, and the
						' answer's first nine characters become the unlock code.
						If Mid(RegistrationKey, 1, 1) = Mid(strResponse, 3, 1) And Not Mid(strResponse, 1, 4) = StringResources.bytf(-1247054950) Then
							IsRegistered = True
							AppState.LicenseData(StringResources.bytf(-1247054897)) = Mid(strResponse, 1, 9)
							AppState.LicenseData(StringResources.bytf(-1247055838)) = True
							SaveSettings(AppState.LicenseData)

							AppState.an(StringResources.bytf(-1247056852), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
						Else
							' The demo prefix sets the flag that IsRegVoorDemo checks second.
							' Later starts then go through the 14-day check instead of being
							' treated as registered.
							If Mid(strResponse, 1, 4) = StringResources.bytf(-1247054950) Then
								AppState.LicenseData(StringResources.bytf(-1247055809)) = True
								SaveSettings(AppState.LicenseData)
								AppState.an(StringResources.bytf(-1247056887), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
							End If
						End If
					Else

						AppState.an(StringResources.bytf(-1247056777), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
					End If
				End Using
				myWebResponse.Close()

				myWebRequest = Nothing

				Return True
			Catch e As Exception

				' Release resources if any occured.
				myWebRequest = Nothing

				' This second request goes to a fixed address. If it succeeds, nothing else
				' happens and the function falls through to its default return of False.
				AppState.an(StringResources.bytf(-1247056730), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
				Dim myWebRequest1 As WebRequest = System.Net.WebRequest.Create(StringResources.bytf(-1247056751))
				Dim myWebResponse1 As WebResponse
				Try
					myWebResponse1 = myWebRequest1.GetResponse()

					' Close the response object.
					myWebResponse1.Close()

					' Release resources if any occured.
					myWebRequest1 = Nothing

				Catch exc As Exception

					' Release resources if any occured.
					myWebResponse1 = Nothing
					myWebRequest1 = Nothing

					Try
						' Answering No also falls through and returns False.
						If MsgBox(StringResources.bytf(-1247056655), MsgBoxStyle.YesNo, StringResources.bytf(-1247056676)) = MsgBoxResult.Yes Then

							OpenSupportMail()

							' The input box starts filled with the demo prefix. Confirming it
							' unchanged takes the demo branch below, and the same acceptance rule
							' as for a server answer applies.
							Dim strunlocked As String = InputBox(StringResources.bytf(-1247055002), StringResources.bytf(-1247054934) & RegistrationKey, StringResources.bytf(-1247054950), -1, -1)

							If Mid(RegistrationKey, 1, 1) = Mid(strunlocked, 3, 1) And Not Mid(strunlocked, 1, 4) = StringResources.bytf(-1247054950) Then
								IsRegistered = True
								AppState.LicenseData(StringResources.bytf(-1247054897)) = Mid(strunlocked, 1, 9)
								AppState.LicenseData(StringResources.bytf(-1247055838)) = True
								SaveSettings(AppState.LicenseData)
								AppState.an(StringResources.bytf(-1247056852), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
								Return True
							ElseIf Mid(strunlocked, 1, 4) = StringResources.bytf(-1247054950) Then

								AppState.LicenseData(StringResources.bytf(-1247055809)) = True
								SaveSettings(AppState.LicenseData)

								AppState.an(StringResources.bytf(-1247056887), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
								Return False
							Else
								Return False
							End If
						End If

					Catch exce As Exception
						Return False
					End Try
				End Try
			End Try
		End Function
#End Region

		Private Sub OpenSupportMail()

			Dim hlpLink As String = StringResources.bytf(-1247056580) & ContactEmail & StringResources.bytf(-1247056439) & System.Environment.MachineName.ToString & StringResources.bytf(-1247053421) & System.Environment.UserName.ToString & StringResources.bytf(-1247063516) & RegistrationKey & StringResources.bytf(-1247063492)

			System.Diagnostics.Process.Start(StringResources.bytf(-1247063487) & hlpLink)

		End Sub

		''' <summary>
		''' Returns True while the install date is under 14 days old. A True argument also raises
		''' and saves the start counter.
		''' </summary>
		Private Function CheckTrialExpired(ByVal RegSchermWeergeven As Boolean) As Object
			InstallDate = AppState.LicenseData(StringResources.bytf(-1247053894))
			RegistrationKey = AppState.LicenseData(StringResources.bytf(-1247054879))
			UnlockCode = AppState.LicenseData(StringResources.bytf(-1247054897))

			If RegSchermWeergeven Then
				trialPeriod = Val(AppState.LicenseData(StringResources.bytf(-1247053943)) + 1)
				AppState.LicenseData(StringResources.bytf(-1247053943)) = trialPeriod
				SaveSettings(AppState.LicenseData)
			End If

			If InstallDate Is Nothing Then
				' With no stored install date, today is used, which gives 14 days left and True.
				InstallDate = Format(Now, StringResources.bytf(-1247063416))
			End If

			' Characters 1–2 are the day, 3–4 the month and 5–8 the year. Text that is not numeric
			' at those places throws from CInt.
			Dim dateofRegistratie As Date = DateSerial(CInt(Mid(InstallDate, 5, 4)), CInt(Mid(InstallDate, 3, 2)), CInt(Mid(InstallDate, 1, 2)))

			Select Case trialPeriod

				Case Is < 100
					Dim elapsed As System.TimeSpan
					elapsed = Now.Subtract(dateofRegistratie)
					' Installed 10 days ago gives 4, so True. Installed 14 days ago gives 0, so
					' False. A future date gives more than 14, so False.
					Dim Daysofreg As Integer = 14 - (elapsed.Days)
					If Daysofreg <= 14 And Daysofreg > 0 Then
						Return True
					Else
						Return False
					End If
				Case Is > 100
					Return False
			End Select
		End Function

		''' <summary>
		''' Order of checks: registered flag, then demo flag, then whether a key exists. Without a
		''' key, the first-run branch creates one and starts the trial.
		''' </summary>
		Protected Friend Function IsRegVoorDemo(ByVal RegSchermWeergeven As Boolean) As Boolean

			' A missing flag is Nothing, and Nothing = False is True in VB, so a fresh table
			' counts as unregistered.
			If AppState.LicenseData(StringResources.bytf(-1247055838)) = False Then

				If AppState.LicenseData(StringResources.bytf(-1247055809)) = True Then

					If CheckTrialExpired(False) = True Then
						AppState.an(StringResources.bytf(-1247063397), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
						IsRegistered = True
						IsDemoTerm = True
					Else
						AppState.an(StringResources.bytf(-1247063313), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
						RegistrationKey = AppState.LicenseData(StringResources.bytf(-1247054879))

						If RegSchermWeergeven Then
							ShowRegistrationDialog()
						End If

						IsRegistered = False
						IsDemoTerm = False
					End If
				Else

					' Nothing <> String.Empty is False, so a missing key leads to the first-run
					' branch.
					If AppState.LicenseData(StringResources.bytf(-1247054879)) <> String.Empty Then

						If CheckTrialExpired(False) = True Then
							'toegekende tijd nog niet op
							IsRegistered = True
							IsDemoTerm = True
							RegistrationKey = AppState.LicenseData(StringResources.bytf(-1247054879))

							If RegSchermWeergeven Then
								ShowRegistrationDialog()
							End If
						ElseIf AppState.LicenseData(StringResources.bytf(-1247055838)) = False Then
							'toegekende tijd al op
							IsRegistered = False
							IsDemoTerm = False

							RegistrationKey = AppState.LicenseData(StringResources.bytf(-1247054879))

							If RegSchermWeergeven Then
								ShowRegistrationDialog()
							End If

						End If
					Else
						Dim freshRegCode As String = String.Empty
						' Randomize seeds from the timer. Int(26 * Rnd()) + 65 gives codes 65–90,
						' which are uppercase A–Z, and there are eight of them.
						Randomize()
						Dim i As Integer

						For i = 0 To 7
							freshRegCode = freshRegCode & Chr(Int(26 * Rnd()) + 65)
						Next
						' Only eight letters exist, so Mid(…, 5, 7) takes the last four. For
						' example, "QWERTYUI" becomes "QWER", the separator, then "TYUI".
						freshRegCode = Mid(freshRegCode, 1, 4) & StringResources.bytf(-1247063349) & Mid(freshRegCode, 5, 7)

						' The date is stored in the layout that CheckTrialExpired later parses by
						' position.
						AppState.LicenseData(StringResources.bytf(-1247053894)) = Format(Now, StringResources.bytf(-1247063416))
						AppState.LicenseData(StringResources.bytf(-1247054879)) = freshRegCode
						RegistrationKey = freshRegCode
						' The data is saved before the dialog shows, so the new key and date
						' survive even if the dialog or request fails.
						AppState.LicenseData(StringResources.bytf(-1247053943)) = 1
						SaveSettings(AppState.LicenseData)
						IsRegistered = True
						IsDemoTerm = True
						If RegSchermWeergeven Then
							ShowRegistrationDialog()
						End If
					End If

				End If
			Else
				IsRegistered = True
			End If

			Return IsRegistered

		End Function

		''' <summary>
		''' When AppState.al is set, this only saves and calls AppState.an. Otherwise it shows the
		''' form modally, ignores its DialogResult and picks one identifier to send.
		''' </summary>
		Private Sub ShowRegistrationDialog()

			If AppState.al Then
				SaveSettings(AppState.LicenseData)

				AppState.an(StringResources.bytf(-1247063341), System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString)
			Else

				' If the isolated-storage copy reads, it replaces AppState.LicenseData, so any
				' value set there without SaveSettings is lost at this point.
				LoadSettings()

				Dim dlgResult As System.Windows.Forms.DialogResult = _registrationForm.ShowDialog()

				If Not _registrationForm.ResellerBox.Text = String.Empty Then
					AppState.LicenseData(StringResources.bytf(-1247053990)) = _registrationForm.ResellerBox.Text
					SaveSettings(AppState.LicenseData)
				End If

				' The choice order is: e-mail longer than five characters, then the kept code
				' longer than five, then the reseller text.
				If Len(_registrationForm.EmailBox.Text) > 5 Then

					If SendRegistrationRequest(_registrationForm.EmailBox.Text, True, _registrationForm.InvoiceNumberBox.Text) = True Then
						AppState.LicenseData(StringResources.bytf(-1247053966)) = _registrationForm.EmailBox.Text
						SaveSettings(AppState.LicenseData)

					End If
				ElseIf Len(bewaarGekozenRegCode) > 5 Then

					If SendRegistrationRequest(bewaarGekozenRegCode, True, _registrationForm.InvoiceNumberBox.Text) Then
						AppState.LicenseData(StringResources.bytf(-1247063295)) = bewaarGekozenRegCode
						SaveSettings(AppState.LicenseData)
					End If
				Else
					If SendRegistrationRequest(_registrationForm.ResellerBox.Text, True, _registrationForm.InvoiceNumberBox.Text) = True Then
						AppState.LicenseData(StringResources.bytf(-1247053990)) = _registrationForm.ResellerBox.Text
						SaveSettings(AppState.LicenseData)
					Else
						' This fallback sends an empty number, which SendRegistrationRequest
						' stores and saves over the previous registration number.
						SendRegistrationRequest(String.Empty, True, String.Empty)
					End If
				End If

				If _registrationForm.PurchaseRadio.Checked = True Then
					AppState.an()
				End If

			End If

		End Sub

		''' <summary>
		''' The body is empty, so every call has no effect beyond evaluating its argument.
		''' </summary>
		Private Sub ReservedHook(ByVal filename As String)

		End Sub
	End Class
End Namespace
