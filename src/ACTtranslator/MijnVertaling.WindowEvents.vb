' Translates the captions and control texts of the host application's windows as they open, or,
' when _applyTranslations is True, passes their current texts to RecordEntry under generated keys.
' TranslateWindowHandle and TranslateHostedForm turn an event's window handle into a WinForms
' control and pass it to TranslateControls. TranslateControls walks the control tree depth-first,
' builds a lowercased key from the chain of control names, and attaches Click, ControlAdded,
' TextChanged and Paint handlers. Those handlers look controls up again when they are added,
' repainted or given new text later. WPF dialogs reached through an HwndSource are handed to
' ApplyTranslation once they are rendered or loaded. _currentRootName carries the last WPF root
' name into the ElementHost branch of TranslateControls.
Imports System.Runtime.InteropServices
Imports Act.UI.Workflow.Dialogs
Imports Janus.Windows.ExplorerBar
Imports System.Windows.Forms.Integration
Imports System.Reflection.Assembly

Namespace ACTtranslator
Partial Public Class MijnVertaling

#Region "Event handlers"

    ''' <summary>
    ''' Catch when a new form opens
    ''' Do instance to see if it is an ACT form
    ''' </summary>
    ''' <param name="sender">Object of the opened form</param>
    ''' <param name="eventInfo">Windows "handle" of the opened form token albeit from the windows OS</param>
    ''' <remarks>this routine is also called when a usercontrol is opened in an ALREADY open form!!!</remarks>
    Private Sub TranslateWindowHandle(ByVal sender As Object, ByVal eventInfo As WelkeACTGebeurtenis)
        Try
            'get form using the windows "handle"
            Dim openedForm As Form

            ' FromHandle returns Nothing for a handle that is not a WinForms control, and TryCast
            ' yields Nothing for a control that is not a Form, so WPF windows skip straight to the
            ' second block.
            openedForm = TryCast(System.Windows.Forms.Control.FromHandle(eventInfo.Pakker), Form)
            If Not IsNothing(openedForm) Then
                ' The Contains test is case-sensitive, so only names holding lowercase "act" are
                ' skipped; the Exit Sub for them also skips the WPF block below.
                If Not openedForm.Name.Contains("act") And Not openedForm.Name = "Light" Then
                    Dim formKey As String = NormalizeKeyword(openedForm.Name)
                    ' When _applyTranslations is True the normalized form key and the current
                    ' caption go to RecordEntry; otherwise the caption is replaced only when
                    ' LookupText finds an entry under the form's Name.
                    Select Case _applyTranslations
                        Case True                                          'translation Active
                            RecordEntry(formKey, openedForm.Text)
                        Case Else                                          'translation ON
                            If LookupText(openedForm.Name) IsNot Nothing Then
                                openedForm.Text = LookupText(openedForm.Name)
                            End If
                    End Select

                    ' Child controls are keyed from the form's Name, which TranslateControls
                    ' lowercases together with each child name.
                    TranslateControls(openedForm, openedForm.Name)
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception

            'see if it is an exception raised by CLASS_Exception
            If InStr(eventInfo.Klas, "CLASS_Exception") <> 0 Then
            Else
                ' A failure in the WinForms part ends the handler, unless the event class contains
                ' CLASS_Exception, in which case the WPF block still runs.
                Exit Sub
            End If
        End Try

        Try
            ' Only events whose class string contains CLASS_Exception are treated as WPF windows;
            ' the HwndSource for the same handle supplies the root visual, and any failure here is
            ' swallowed by the empty Catch.
            If InStr(eventInfo.Klas, "CLASS_Exception") <> 0 Then
                Dim source As System.Windows.Interop.HwndSource = System.Windows.Interop.HwndSource.FromHwnd(eventInfo.Pakker)

                ' _currentRootName is shared with the ElementHost branch of TranslateControls;
                ' because TranslateControls already ran above, that branch sees the name stored by
                ' an earlier window.
                _currentRootName = String.Empty
                _currentRootName = NormalizeText(source.RootVisual.ToString)

                ' Cases must match the root visual's string exactly, and unmatched roots get no
                ' handler; the dialog content is left to ApplyTranslation, attached to
                ' ContentRendered so it runs after the content has been rendered.
                Select Case source.RootVisual.ToString
                    'translates specific non-ACT forms
                    Case "Act.UI.Workflow.Dialogs.ACTDelayActivityEditorDialog"
                        Dim delayDialog As ACTDelayActivityEditorDialog = CType(source.RootVisual, ACTDelayActivityEditorDialog)
                        AddHandler delayDialog.ContentRendered, AddressOf ApplyTranslation

                    Case "Act.UI.Workflow.Dialogs.ManageWorkflowsDialog"
                        Dim manageDialog As ManageWorkflowsDialog = CType(source.RootVisual, ManageWorkflowsDialog)
                        AddHandler manageDialog.ContentRendered, AddressOf ApplyTranslation

                    Case "Act.UI.Workflow.Dialogs.SendEmailActivityEditorDialog"
                        Dim sendDialog As SendEmailActivityEditorDialog = CType(source.RootVisual, SendEmailActivityEditorDialog)
                        ' The title key is a fixed label followed by the normalized root name,
                        ' such as "Schedule email: " plus _currentRootName, and the title changes
                        ' only when that entry exists.
                        If LookupText("Schedule email: " & _currentRootName) IsNot Nothing Then sendDialog.Title = LookupText("Schedule email: " & _currentRootName)
                        AddHandler sendDialog.ContentRendered, AddressOf ApplyTranslation

                    Case "Act.UI.Workflow.Dialogs.ScheduleACTActivityEditorDialog"
                        Dim scheduleDialog As ScheduleACTActivityEditorDialog = CType(source.RootVisual, ScheduleACTActivityEditorDialog)
                        If LookupText("Schedule workflow: " & _currentRootName) IsNot Nothing Then scheduleDialog.Title = LookupText("Schedule workflow: " & _currentRootName)
                        AddHandler scheduleDialog.ContentRendered, AddressOf ApplyTranslation

                    Case "Act.UI.Workflow.Dialogs.WorkflowEditorDialog"
                        Dim editorDialog As WorkflowEditorDialog = CType(source.RootVisual, WorkflowEditorDialog)
                        If LookupText("Edit workflow: " & _currentRootName) IsNot Nothing Then editorDialog.Title = LookupText("Edit workflow: " & _currentRootName)
                        AddHandler editorDialog.ContentRendered, AddressOf ApplyTranslation

                    ' An AdornerDecorator root has no ContentRendered event, so both Loaded and
                    ' Initialized are hooked instead.
                    Case "System.Windows.Documents.AdornerDecorator"
                        Dim decorator As System.Windows.Documents.AdornerDecorator = CType(source.RootVisual, System.Windows.Documents.AdornerDecorator)
                        AddHandler decorator.Loaded, AddressOf ApplyTranslation
                        AddHandler decorator.Initialized, AddressOf ApplyTranslation

                End Select

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Catch when a new USERCONTROL opens
    ''' (necessary, as the previous routine activates only if USERCONTROL is opened within EXPRESSWORKFLOW!! )
    ''' </summary>
    ''' <param name="sender">Object of the opened userControL</param>
    ''' <param name="eventInfo">Windows "handle" of the opened usercontrol token albeit from the windows OS</param>
    ''' <remarks></remarks>
    Private Sub TranslateHostedForm(ByVal sender As Object, ByVal eventInfo As WelkeACTGebeurtenis)

        Dim hostForm As Form

        ' TryCast gives Nothing for a handle whose control is not a Form; the caption step is then
        ' skipped, but the children are still walked below.
        hostForm = TryCast(System.Windows.Forms.Control.FromHandle(eventInfo.Pakker), Form)

        If hostForm IsNot Nothing AndAlso LookupText(hostForm.Name) IsNot Nothing Then
            hostForm.Text = LookupText(hostForm.Name)
        End If

        Dim hostControl As Object = System.Windows.Forms.Control.FromHandle(eventInfo.Pakker)
        If hostControl IsNot Nothing Then
            ' The control's own Name is the starting key, which TranslateControls lowercases
            ' together with each child name.
            TranslateControls(CType(hostControl, Control), CType(hostControl.Name, String))
        End If

    End Sub

    ''' <summary>
    ''' catch when the REAL UserControl is opened
    ''' (necessary, as the previous 2 procedures activate only if the  USERCONTROL is opened within a new form or within the expresswindow!! )
    ''' </summary>
    ''' <param name="sender">Control Object</param>
    ''' <param name="args">Any arguments</param>
    ''' <remarks></remarks>
    Private Sub TranslateControlOnEvent(ByVal sender As Object, ByVal args As System.EventArgs)
        ' The key joins the parent's name, the control's name and its current text, so one control
        ' maps to different entries as its text changes.
        If Not sender Is Nothing And Not sender.parent Is Nothing Then
            TranslateControls(CType(sender, Control), CStr(sender.parent.name & sender.Name & sender.Text))
        End If
    End Sub

    ''' <summary>
    ''' intercepts text changes in controls.
    ''' </summary>
    ''' <param name="sender">Control Object</param>
    ''' <param name="args">Any arguments</param>
    ''' <remarks></remarks>
    Private Sub SaveControlText(ByVal sender As Object, ByVal args As System.EventArgs)
        '====================================================================================================
        'case when the parent contains multi elements and the actual translated gets overwritten again!!
        '====================================================================================================
        Dim translatedText As String

        ' The key uses the text after the change; for example, parent "pnl", control "lblA" and
        ' text "Open" give "pnllblAOpen".
        Try

            '"translated" text of control in memory
            translatedText = LookupText(CType(sender.parent.name & sender.name & sender.Text, String))

            Select Case _applyTranslations
                '****************************************************
                Case False   'case when  translation is NOT active
                    If translatedText IsNot Nothing Then
                        ' Setting Text raises TextChanged again, and the nested call looks up a
                        ' key built from the new text.
                        sender.text = translatedText
                    End If
                    Exit Sub

                Case True  'case when  translation is active
                    RecordEntry(sender.parent.name & sender.name & sender.Text, sender.Text)

            End Select
            '****************************************************

        Catch ex As Exception
            ' Late-bound access, such as reading the parent of a control that has none, throws
            ' here; the error is swallowed and the text stays as it was.
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Passes the form caption to RecordEntry under the form's Name, and each direct child's text
    ''' under the lowercased form and child names, skipping ExplorerBar text. Children that have
    ''' their own children go to TranslateControls with the combined key not lowercased.
    ''' </summary>
    Private Sub TranslateForm(ByVal targetForm As Form)
        If targetForm.Text <> String.Empty Then
            RecordEntry(targetForm.Name, targetForm.Text)
        End If

        For Each child As Control In targetForm.Controls
            If child.Text <> String.Empty And child.GetType.FullName <> "Janus.Windows.ExplorerBar.ExplorerBar" Then
                RecordEntry(LCase(targetForm.Name & child.Name), child.Text)
            End If

            If child.HasChildren Then
                TranslateControls(child, targetForm.Name & child.Name)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each child's key is the lowercased parent key plus its name, and that key becomes the parent
    ''' key for the child's own children. For example, parent key "frmmain" and child "grpOptions"
    ''' give "frmmaingrpoptions". Type-specific hooks are attached first; then the child's own text
    ''' is recorded or replaced.
    ''' </summary>
    Private Sub TranslateControls(ByVal container As Control, ByVal parentKey As String)
        If container.HasChildren Then
            'look for all controls with in the form
            For Each child As Control In container.Controls

                Dim key As String = LCase(parentKey & child.Name)

                'get field specific translated text
                '==================================================
                If child.GetType.FullName = "System.Windows.Forms.TabControl" Then
                    ' Each hook is removed before it is added because the same tree can be walked
                    ' many times; removing a delegate that is not attached does nothing, so at
                    ' most one copy stays attached.
                    RemoveHandler child.Click, AddressOf TranslateControlOnEvent
                    AddHandler child.Click, AddressOf TranslateControlOnEvent
                    ' A TabControl whose key is exactly "tcmenu" loses the Click hook again and
                    ' has its pages translated directly.
                    If key = "tcmenu" Then
                        RemoveHandler child.Click, AddressOf TranslateControlOnEvent
                        TranslateTabPages(CType(child, TabControl))
                    End If

                ElseIf InStr(LCase(parentKey), "menu") Or LCase(parentKey) = "right" Then
                    RemoveHandler child.ControlAdded, AddressOf TranslateControlOnEvent
                    AddHandler child.ControlAdded, AddressOf TranslateControlOnEvent

                ElseIf TypeOf child Is MenuStrip Then
                    TranslateMenuStrip(CType(child, MenuStrip), key)

                ElseIf TypeOf child Is ToolStrip Then
                    TranslateToolStripByText(CType(child, ToolStrip), key)

                ElseIf TypeOf child Is DevComponents.DotNetBar.Bar Then
                    TranslateBar(CType(child, DevComponents.DotNetBar.Bar), key)

                ElseIf TypeOf child Is Button Then
                    ' In Visual Basic a Nothing string compares equal to String.Empty, so a
                    ' missing entry leaves the button text alone.
                    If LookupText(key) <> String.Empty Then
                        child.Text = LookupText(key)
                    End If
                ElseIf child.GetType.ToString = "System.Windows.Forms.ComboBox" Then
                    ' The ComboBox text is adjusted once now and again on every later text change.
                    ApplyComboBoxText(child, Nothing)

                    RemoveHandler child.TextChanged, AddressOf ApplyComboBoxText
                    AddHandler child.TextChanged, AddressOf ApplyComboBoxText

                ElseIf child.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                    RemoveHandler child.ControlAdded, AddressOf TranslateAddedItems
                    AddHandler child.ControlAdded, AddressOf TranslateAddedItems

                ElseIf child.GetType.ToString = "Janus.Windows.ExplorerBar.ExplorerBar" Then
                    RemoveHandler child.Paint, AddressOf TranslateExplorerBar
                    AddHandler child.Paint, AddressOf TranslateExplorerBar

                ElseIf child.GetType.ToString = "System.Windows.Forms.TableLayoutPanel" Then
                    RemoveHandler child.Paint, AddressOf TranslateExplorerBar
                    AddHandler child.Paint, AddressOf TranslateExplorerBar

                ElseIf child.GetType.ToString = "System.Windows.Forms.SplitContainer" Then
                    RemoveHandler child.Paint, AddressOf TranslateExplorerBar
                    AddHandler child.Paint, AddressOf TranslateExplorerBar

                ElseIf child.GetType.ToString = "C1.Win.C1FlexGrid.C1FlexGrid" Then
                    Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(child, C1.Win.C1FlexGrid.C1FlexGrid)
                    TranslateGridColumns(grid, key)

                ElseIf child.GetType.ToString = "System.Windows.Forms.Integration.ElementHost" Then
                    ' The ElementHost tree is walked only when _currentRootName names the top bar
                    ' control or contains "ua.TransCode".
                    If _currentRootName = "Act.UI.TopBar.TopBarControl" Or InStr(_currentRootName, "ua.TransCode") Then
                        TranslateTree(child)
                    End If

                ElseIf child.GetType.ToString = "System.Windows.Forms.InfoBar" Then
                    TranslateElementHost(CType(child, ElementHost))

                Else
                    ' Every other control type is hooked so that controls added to it later are
                    ' handled by TranslateControlOnEvent.
                    RemoveHandler child.ControlAdded, AddressOf TranslateControlOnEvent
                    AddHandler child.ControlAdded, AddressOf TranslateControlOnEvent

                End If
                '==================================================

                'Catch the different Control types.
                If child.Text <> String.Empty And child.GetType.FullName <> "Janus.Windows.ExplorerBar.ExplorerBar" Then
                    ' In recording mode the key and current text go to RecordEntry; otherwise a
                    ' stored translation, when one exists, replaces the text.
                    Select Case _applyTranslations
                        Case True   'translation  ON!
                            RecordEntry(key, child.Text)
                        Case Else   'translation  OFF!
                            'get field specific translated text
                            'isolate embedded screen ID
                            Dim translated As String = LookupText(key)
                            If translated IsNot Nothing Then
                                ' A translation containing the _screenID_ marker gets the number
                                ' taken from the current text substituted in by
                                ' ResolveTranslation.
                                If InStr(translated, "_screenID_") Then
                                    child.Text = ResolveTranslation(translated, child.Text)
                                Else
                                    ' SaveControlText is detached while the text is set so this
                                    ' assignment does not trigger it, then reattached so later
                                    ' text changes made by the host are caught and looked up
                                    ' again.
                                    RemoveHandler child.TextChanged, AddressOf SaveControlText
                                    child.Text = translated
                                    AddHandler child.TextChanged, AddressOf SaveControlText
                                    RemoveHandler child.ControlAdded, AddressOf TranslateControlOnEvent
                                    AddHandler child.ControlAdded, AddressOf TranslateControlOnEvent
                                End If
                            End If
                    End Select
                End If
                ' The recursion runs for every child whichever branch matched, and the HasChildren
                ' test at the top ends it at leaf controls.
                TranslateControls(child, key)

            Next

        End If
    End Sub

    ''' <summary>
    ''' Translates the groups and items of an ExplorerBar when it is painted
    ''' </summary>
    ''' <param name="sender">Control Object</param>
    ''' <param name="args">Any arguments</param>
    ''' <remarks></remarks>
    Private Sub TranslateExplorerBar(ByVal sender As Object, ByVal args As System.EventArgs)
        Dim barKey As String

        If sender.GetType.ToString = "Janus.Windows.ExplorerBar.ExplorerBar" Then
            Dim bar As ExplorerBar = CType(sender, ExplorerBar)

            ' The handler detaches itself on the first paint of an ExplorerBar, so each bar's
            ' groups and items are looked up once rather than on every repaint.
            RemoveHandler CType(bar, Control).Paint, AddressOf TranslateExplorerBar

            ' The key joins the grandparent's name (none for a bar placed on a top-level form), the
            ' parent's and the bar's. The normalized group or item text is appended to it for
            ' each lookup.
            barKey = NormalizeText(If(sender.parent.parent Is Nothing, String.Empty, sender.parent.parent.name) & sender.parent.name & sender.name)

            ' Each group's text and each item's text are looked up separately under barKey plus
            ' the normalized text, and entries without a match keep their text.
            For Each group As ExplorerBarGroup In sender.Groups

                If LookupText(barKey & NormalizeKeyword(group.Text)) IsNot Nothing Then
                    group.Text = LookupText(barKey & NormalizeKeyword(group.Text))
                End If

                For itemIndex As Integer = 0 To group.Items.Count - 1

                    Dim itemText As String = LookupText(barKey & NormalizeKeyword(group.Items(itemIndex).Text))
                    If itemText IsNot Nothing Then
                        group.Items(itemIndex).Text = itemText
                    End If

                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Intercepts text changes of a ComboBox
    ''' </summary>
    ''' <param name="sender">ComboBox Object</param>
    ''' <param name="args">Any Arguments</param>
    ''' <remarks></remarks>
    Private Sub ApplyComboBoxText(ByVal sender As Object, ByVal args As System.EventArgs)
        ' In Visual Basic an empty or Nothing parent Name compares equal to Nothing, so combo
        ' boxes under unnamed parents are left alone.
        If Not sender.parent.name = Nothing AndAlso sender.GetType.ToString = "System.Windows.Forms.ComboBox" Then

            ' Only an unnamed ComboBox whose parent is named "optionFunctionality" gets a
            ' replacement, taken from the "Testing complete" entry.
            If sender.name = String.Empty And sender.parent.name = "optionFunctionality" Then

                Dim translated As String = LookupText("Testing complete")
                If translated <> String.Empty Then
                    sender.Text = translated
                End If

            End If

            ' ReservedHook receives the parent name joined with the combo box's current text.
            ReservedHook(CStr(sender.parent.name & sender.Text))
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever a control is added to a GroupBox and re-translates all of its children, not
    ''' only the new one. Each child is keyed by the normalized parent name, group box name and
    ''' child text.
    ''' </summary>
    Private Sub TranslateAddedItems(ByVal sender As Object, ByVal args As System.EventArgs)
        If sender.GetType.ToString = "System.Windows.Forms.GroupBox" Then
            For Each item As Object In sender.Controls

                If Not sender.parent.name = Nothing Then
                    Dim translated As String = LookupText(NormalizeKeyword(sender.parent.name & sender.Name & item.Text))
                    ' Comparing to String.Empty also skips a Nothing result, so unmatched children
                    ' keep their text.
                    If translated <> String.Empty Then
                        item.Text = translated
                    End If
                End If

            Next

        End If
    End Sub

#End Region

#Region "Functional routines"

    ''' <summary>
    ''' Puts the screen ID found in the original text into the translated text
    ''' </summary>
    ''' <param name="translation">Translated text</param>
    ''' <param name="original">Original text</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ResolveTranslation(ByVal translation As String, ByVal original As String) As Object

        ' When the marker is absent the translation is returned unchanged.
        Dim result As String = translation

        If InStr(translation, "_screenID_") Then

            ' Both tag forms become the marker, so the number between them becomes its own piece
            ' after Split. For example, "Contacts <screenID_42</screenID>" becomes "Contacts
            ' _screenID_42_screenID_" and splits into "Contacts ", "42" and "". A translation
            ' "Relaties _screenID_" then becomes "Relaties 42".
            original = Replace(original, "<screenID_", "_screenID_")
            original = Replace(original, "</screenID>", "_screenID_")

            Dim parts() As String = Split(original, "_screenID_")
            For i As Integer = 0 To parts.Length - 1
                If IsNumeric(parts(i)) Then
                    ' Each numeric piece replaces the marker in the untouched translation, not in
                    ' result, so with several numbers the last one wins; with none, the marker
                    ' stays in the returned text.
                    result = Replace(translation, "_screenID_", parts(i))
                End If
            Next
        End If

        Return result

    End Function


#End Region

End Class
End Namespace
