' Looks up translated strings, records normalized key and value entries, and watches window events
' on the current thread through a Windows CBT hook. LookupText picks one of several resource
' managers by the upper-cased RegSortingFieldName and reads the normalized key from it. The Record
' methods normalize a key and a value, join them with a fixed separator and hand the result to
' ReservedHook. LocalWindowsHook registers a delegate with SetWindowsHookEx and turns each hook
' call into an AlsHaakIsAangeroepen event. WindowWatcher subscribes to that event, keeps the
' create, destroy, activate and focus codes, reads the window class name, and raises its own
' events carrying that state. Install must run before any event arrives, and Uninstall releases
' the handle Install stored.
Imports System.Text
Imports System.Runtime.InteropServices

Namespace ACTtranslator
Partial Public Class MijnVertaling

    ''' <summary>
    ''' Shared across calls: LookupText overwrites it only when a case matches, so when no case
    ''' matches, the manager chosen on an earlier call stays in use.
    ''' </summary>
    Private _resourceManager As System.Resources.ResourceManager
    Private eigenTaal As String

    Private Function LookupText(ByVal key As String) As Object
        ' The comparison is on the upper-cased field name, so the letter case of that name does
        ' not affect which manager is chosen.
        Select Case UCase(RegSortingFieldName)
            Case StringResources.bytf(-1247053293)
                _resourceManager = p.aocn
            Case StringResources.bytf(-1247053212)
                _resourceManager = ResourceStrings.GetResourceManager
            Case StringResources.bytf(-1247054416)
                _resourceManager = m.xgc
            Case StringResources.bytf(-1247053273)
                _resourceManager = l.rbx
            Case StringResources.bytf(-1247053255)
                _resourceManager = j.lhb
            Case StringResources.bytf(-1247054497)
                _resourceManager = n.acrb
            Case StringResources.bytf(-1247053185)
                _resourceManager = o.aibx
            Case StringResources.bytf(-1247054387)
                _resourceManager = q.auxc
            Case StringResources.bytf(-1247054456)
                _resourceManager = r.bbib
            Case StringResources.bytf(-1247054342)
                _resourceManager = t.bnwa
            Case StringResources.bytf(-1247063269)
                _resourceManager = u.buso
            Case StringResources.bytf(-1247054524)
                _resourceManager = h.au
            Case StringResources.bytf(-1247054365)
                _resourceManager = s.bhsf
            Case StringResources.bytf(-1247052954)
                _resourceManager = i.ema
        End Select
        ' NormalizeText strips and lowercases the key first, so lookups use the same key form as
        ' the Record methods. GetString returns Nothing when the manager has no entry for that
        ' key.
        Return _resourceManager.GetString(NormalizeText(key))
    End Function
    Private Sub RecordEntry(ByVal key As String, ByVal text As String)

        ' The key and value are normalized differently: the key loses one character set and is
        ' lowercased, while the value loses another set and keeps its case.
        Dim normalizedKey As String = NormalizeText(key)
        Dim strippedText As String = StripChars(text)

        ' Or evaluates both sides. A Nothing text counts as empty because VB string comparison
        ' treats Nothing as equal to String.Empty. A Nothing key throws in NormalizeText.
        If normalizedKey = String.Empty Or strippedText = String.Empty Then Exit Sub
        ' The entry is a single string made of key, a fixed separator, then value, and
        ' ReservedHook receives it as built.
        ReservedHook(LCase(normalizedKey) & StringResources.bytf(-1247057360) & strippedText)
    End Sub
    Private Sub RecordPlainEntry(ByVal key As String, ByVal text As String)

        Dim normalizedKey As String = NormalizeText(key)
        ' Unlike RecordEntry, the value is neither stripped nor lowercased; the key is already
        ' lower case from NormalizeText.
        If normalizedKey = String.Empty Or text = String.Empty Then Exit Sub
        ReservedHook(normalizedKey & StringResources.bytf(-1247057360) & text)
    End Sub

    Private Sub RecordReversedEntry(ByVal text As String)
        ' NormalizeKeyword removes a different character set from NormalizeText, so the same text
        ' can yield a different key here than in the other Record methods.
        Dim keyword As String = NormalizeKeyword(text)
        If keyword = String.Empty Then Exit Sub
        ' The key carries an extra prefix and uses the keyword normalization. The value is the text
        ' unchanged.
        ReservedHook(StringResources.bytf(-1247059594) & keyword & StringResources.bytf(-1247057360) & text)
    End Sub
    Private Function NormalizeText(ByVal text As String) As Object
        ' Each character in the fixed resource string is removed everywhere in the text, then the
        ' result is lowercased. For example, if that set contained a hyphen, "Save-As" would
        ' become "saveas". Replace is called on the text, so it must not be Nothing.
        For Each c As Char In StringResources.bytf(-1247063200).ToCharArray
            text = text.Replace(c, String.Empty)
        Next
        Return LCase(text)
    End Function
    Private Function NormalizeKeyword(ByVal text As String) As Object
        ' Same steps as NormalizeText with a different removal set, and the result is also
        ' lowercased.
        For Each c As Char In StringResources.bytf(-1247063172).ToCharArray
            text = text.Replace(c, String.Empty)
        Next
        Return LCase(text)
    End Function
    Private Function StripChars(ByVal text As String) As Object
        ' Only this normalizer accepts Nothing, which it returns unchanged. That is why
        ' RecordEntry can take a Nothing text. Letter case is kept.
        If Not text Is Nothing Then
            For Each c As Char In StringResources.bytf(-1247063207).ToCharArray
                text = text.Replace(c, String.Empty)
            Next
        End If

        Return text
    End Function

    ''' <summary>
    ''' Wraps one thread-local Windows hook: a constructor chooses the hook type and callback,
    ''' Install registers it, and Uninstall removes it.
    ''' </summary>
    Public Class LocalWindowsHook
        Public Delegate Sub WatGebeurtMetHaak(ByVal sender As Object, ByVal e As HaakWatsgebeurt)
        Public Event AlsHaakIsAangeroepen As WatGebeurtMetHaak
        Public Delegate Function HookProc(ByVal code As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
        '-- Members --
        Protected m_hhook As IntPtr = IntPtr.Zero
        Protected m_hookType As MijnVertaling.HaakSoort
        ''' <summary>
        ''' The delegate is held in a field so the garbage collector cannot reclaim it while user32
        ''' still holds the function pointer made from it.
        ''' </summary>
        Protected m_filterFunc As HookProc

        ''' <summary>
        ''' CallNextHookEx passes each hook call on to the next hook in the chain, and its result is
        ''' what FilterHook returns to Windows.
        ''' </summary>
        Private Declare Function CallNextHookEx Lib "user32.dll" (ByVal p0 As System.IntPtr, ByVal p1 As Integer, ByVal p2 As System.IntPtr, ByVal p3 As System.IntPtr) As Integer
        Private Declare Function SetWindowsHookEx Lib "user32.dll" (ByVal p0 As MijnVertaling.HaakSoort, ByVal p1 As HookProc, ByVal p2 As System.IntPtr, ByVal p3 As Integer) As System.IntPtr
        Private Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal p0 As System.IntPtr) As Integer
        '-- Constructors --
        Public Sub New(ByVal hook As MijnVertaling.HaakSoort)
            Try
                m_hookType = hook
                ' With this constructor FilterHook is the callback and raises
                ' AlsHaakIsAangeroepen. With the second constructor the caller's HookProc runs
                ' instead, and this class raises no event.
                m_filterFunc = AddressOf FilterHook
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Public Sub New(ByVal hook As MijnVertaling.HaakSoort, ByVal func As HookProc)
            Try
                m_hookType = hook
                m_filterFunc = func
            Catch ex As Exception
                Throw
            End Try
        End Sub

        '-- Methods --
        Private Function FilterHook(ByVal code As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
            Try
                ' If code < 0, then we must pass it on immediately.
                If (code < 0) Then
                    Return CallNextHookEx(m_hhook, code, wParam, lParam)
                End If
                ' A skipped click is passed on without raising an event.
                If code = WelkeActie.HCBT_CLICKSKIPPED Then
                    Return CallNextHookEx(m_hhook, code, wParam, lParam)
                End If
                ' The hook code and both parameters are copied unchanged into the event arguments,
                ' and subscribers interpret them according to the hook type.
                Dim e As New MijnVertaling.HaakWatsgebeurt
                e.HookCode = code
                e.wParam = wParam
                e.lParam = lParam
                RaiseHookCalled(e)

                ' The next hook is called only after the subscribers return, so their work is done
                ' before other hooks in the chain see the call.
                Return CallNextHookEx(m_hhook, code, wParam, lParam)
            Catch ex As Exception
                ' Any exception, including one rethrown by a subscriber, ends here. The hook
                ' returns 0, and the next hook is not called for that event.
                Return 0
            End Try
        End Function

        Public Sub Install()
            Try
                ' Passing IntPtr.Zero as the module and the current native thread id makes the
                ' hook local to this thread. The returned handle is kept for CallNextHookEx and
                ' Uninstall. Exceptions are swallowed, and a failed registration returns
                ' IntPtr.Zero.
                m_hhook = SetWindowsHookEx(m_hookType, m_filterFunc, IntPtr.Zero, AppDomain.GetCurrentThreadId)
            Catch ex As Exception
            End Try
        End Sub

        Private Sub RaiseHookCalled(ByVal e As MijnVertaling.HaakWatsgebeurt)
            Try
                RaiseEvent AlsHaakIsAangeroepen(Me, e)
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Public Sub Uninstall()
            Try
                ' Removes the hook identified by the handle that Install stored.
                Call UnhookWindowsHookEx(m_hhook)
            Catch ex As Exception
                Throw
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Carries the raw hook arguments unchanged from FilterHook to subscribers.
    ''' </summary>
    Public Class HaakWatsgebeurt : Inherits EventArgs
        Public HookCode As Integer
        Public wParam As IntPtr
        Public lParam As IntPtr
    End Class

    ''' <summary>
    ''' Observes CBT events for this thread's windows and reports each one with the window handle,
    ''' class name and dialog flag.
    ''' </summary>
    Public Class WindowWatcher : Inherits MijnVertaling.LocalWindowsHook

        Protected mijnKlas As String = String.Empty
        Protected m_form As Form
        Protected m_hwnd As IntPtr = IntPtr.Zero
        Protected m_isDialog As Boolean
        Protected m_title As String = String.Empty

        Public Sub New()
            MyBase.New(HaakSoort.WH_CBT)
            Try
                ' Subscribing in the constructor means that, once Install has run, each hook call
                ' forwarded by FilterHook reaches DispatchHookEvent.
                AddHandler Me.AlsHaakIsAangeroepen, AddressOf DispatchHookEvent
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Public Sub New(ByVal func As LocalWindowsHook.HookProc)
            MyBase.New(HaakSoort.WH_CBT, func)
            Try
                AddHandler Me.AlsHaakIsAangeroepen, AddressOf DispatchHookEvent
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Public Event SchermGeladen As WatGebeurtMetScherm
        Public Event SchermGemaakt As WatGebeurtMetScherm
        Public Event SchermVerwijderd As WatGebeurtMetScherm
        Public Event SchermHeeftFocus As WatGebeurtMetScherm
        Private Sub DispatchHookEvent(ByVal sender As Object, ByVal e As HaakWatsgebeurt)
            Try
                ' Only the four codes below produce an event. Other CBT codes, such as a skipped
                ' key or a system command, fall through silently.
                Dim actie As MijnVertaling.WelkeActie = CType(e.HookCode, WelkeActie)
                Select Case actie
                    Case WelkeActie.HCBT_CREATEWND
                        HandleCreateWnd(e.wParam, e.lParam)
                    Case WelkeActie.HCBT_DESTROYWND
                        HandleDestroyWnd(e.wParam, e.lParam)
                    Case WelkeActie.HCBT_ACTIVATE
                        HandleActivate(e.wParam, e.lParam)
                    Case WelkeActie.HCBT_SETFOCUS
                        HandleSetFocus(e.wParam, e.lParam)
                End Select
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Private Sub HandleActivate(ByVal wParam As IntPtr, ByVal lParam As IntPtr)
            Try
                ' For this CBT code wParam is the handle of the window being activated, so its
                ' class is read before the event is built.
                CaptureWindowInfo(wParam)
            Catch ex As Exception
                Throw
            End Try
            Try
                OnWindowActivated()
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Private Sub HandleCreateWnd(ByVal wParam As IntPtr, ByVal lParam As IntPtr)
            Try
                ' Window state is captured before raising the event so that FillEventArgs copies
                ' the values for this window and not the previous one.
                CaptureWindowInfo(wParam)
            Catch ex As Exception
                Throw
            End Try
            Try
                AlsSchermGemaaktIs()
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Private Sub HandleDestroyWnd(ByVal wParam As IntPtr, ByVal lParam As IntPtr)
            Try
                CaptureWindowInfo(wParam)
            Catch ex As Exception
                Throw
            End Try
            Try
                AlsSchermVerwijderdIs()
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Private Sub HandleSetFocus(ByVal wParam As IntPtr, ByVal lParam As IntPtr)
            Try
                CaptureWindowInfo(wParam)
            Catch ex As Exception
                Throw
            End Try
            Try
                ' Focus changes go through AlsSchermFocusHeeft, which raises SchermGeladen, the
                ' same event as activation.
                AlsSchermFocusHeeft()
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Protected Overridable Sub OnWindowActivated()
            Try
                Dim e As New WelkeACTGebeurtenis()
                FillEventArgs(e)
                ' Unlike the create and destroy paths, any exception from a SchermGeladen handler
                ' is swallowed here and never reaches FilterHook.
                RaiseEvent SchermGeladen(Me, e)
            Catch ex As Exception

            End Try
        End Sub

        Protected Overridable Sub AlsSchermGemaaktIs()
            Try
                Dim e As New WelkeACTGebeurtenis()
                FillEventArgs(e)
                RaiseEvent SchermGemaakt(Me, e)
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Protected Overridable Sub AlsSchermVerwijderdIs()
            Try
                Dim e As New WelkeACTGebeurtenis()
                FillEventArgs(e)
                RaiseEvent SchermVerwijderd(Me, e)
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Protected Overridable Sub AlsSchermFocusHeeft()
            Try
                Dim e As New WelkeACTGebeurtenis()
                FillEventArgs(e)
                RaiseEvent SchermGeladen(Me, e)
            Catch ex As Exception

            End Try
        End Sub

        Delegate Sub WatGebeurtMetScherm(ByVal sender As Object, ByVal e As MijnVertaling.WelkeACTGebeurtenis)

        ''' <summary>
        ''' Copies the fields last set by CaptureWindowInfo, so the event describes the window of
        ''' the current hook call.
        ''' </summary>
        Private Sub FillEventArgs(ByVal e As MijnVertaling.WelkeACTGebeurtenis)
            Try
                e.Pakker = m_hwnd
                e.Title = m_title
                e.Klas = mijnKlas
                e.IsDialoogScherm = m_isDialog
            Catch exc As Exception

            End Try

        End Sub

        Private Sub CaptureWindowInfo(ByVal wparam As IntPtr)
            Try
                Dim classNameBuffer As System.Text.StringBuilder
                m_hwnd = wparam

                ' GetClassName writes at most nMaxCount characters including the terminating null,
                ' so class names longer than 39 characters are cut. The builder's capacity matches
                ' that limit.
                Dim klasseMaxNaam As Integer = 40
                classNameBuffer = New System.Text.StringBuilder

                classNameBuffer.Capacity = klasseMaxNaam
                GetClassName(m_hwnd, classNameBuffer, klasseMaxNaam)

                mijnKlas = classNameBuffer.ToString

                ' The title is reset on each call and never read from the window, so events carry
                ' an empty Title.
                m_title = String.Empty
                ' The dialog flag is true only when the class name equals a fixed string from
                ' StringResources.
                m_isDialog = mijnKlas = StringResources.bytf(-1247053539)
            Catch ex As Exception
                Throw
            End Try
        End Sub

        <DllImport("user32.dll")> _
        Protected Shared Function GetClassName(ByVal hwnd As IntPtr, ByVal lpClassName As StringBuilder, ByVal nMaxCount As Integer) As Integer
        End Function
    End Class

    ''' <summary>
    ''' FillEventArgs fills this: Pakker is the window handle, Klas its class name, and
    ''' IsDialoogScherm the dialog flag.
    ''' </summary>
    Public Class WelkeACTGebeurtenis : Inherits EventArgs
        Public Klas As String
        Public Pakker As IntPtr
        Public IsDialoogScherm As Boolean
        Public Title As String
    End Class

    ''' <summary>
    ''' The values match the Win32 hook type identifiers passed as the first argument to
    ''' SetWindowsHookEx.
    ''' </summary>
    Public Enum HaakSoort
        WH_CALLWNDPROC = 4
        WH_CALLWNDPROCRET = 12
        WH_CBT = 5
        WH_DEBUG = 9
        WH_FOREGROUNDIDLE = 11
        WH_GETMESSAGE = 3
        WH_HARDWARE = 8
        WH_JOURNALPLAYBACK = 1
        WH_JOURNALRECORD = 0
        WH_KEYBOARD = 2
        WH_KEYBOARD_LL = 13
        WH_MOUSE = 7
        WH_MOUSE_LL = 14
        WH_SHELL = 10
        WH_SYSMSGFILTER = 6
    End Enum

    ''' <summary>
    ''' The values match the Win32 CBT hook codes that FilterHook receives in its code argument.
    ''' </summary>
    Public Enum WelkeActie
        HCBT_CREATEWND = 3
        HCBT_DESTROYWND = 4
        HCBT_ACTIVATE = 5
        HCBT_CLICKSKIPPED = 6
        HCBT_KEYSKIPPED = 7
        HCBT_SETFOCUS = 9
        HCBT_SYSCOMMAND = 8
    End Enum
End Class

End Namespace
