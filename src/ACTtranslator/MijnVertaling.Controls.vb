' Translates the captions of controls in a running Act window, or records their current captions
' as entries, depending on the module-level flag _applyTranslations. When _applyTranslations is
' True each routine calls RecordEntry or RecordReversedEntry; when False it calls LookupText and
' replaces the text only where the lookup returns something. Keys are built from a prefix and the
' control's name or text, usually passed through NormalizeText or NormalizeKeyword, so recording
' and lookup have to build the same key. TranslateWindowByEvent is the entry point for a window:
' WinForms forms get their title and then TranslateControls, while WPF user controls are sorted by
' root type and get ApplyTranslation attached to a later event.
Imports System.ComponentModel
Imports Act.UI
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Windows.Documents
Imports System.Windows
Imports System.Windows.Markup
Imports System.Windows.Forms.Integration
Imports System.Windows.Interop
Imports Act
Imports Act.UI.Workflow
Imports Act.UI.Workflow.Dialogs
Imports Act.UI.Workflow.Views

Namespace ACTtranslator
Partial Public Class MijnVertaling

    ''' <summary>
    ''' Read by both explorer bar routines: while it is False, BovensteDeelOphalen runs on the bar
    ''' before its groups are handled.
    ''' </summary>
    Private _topPartLoaded As Boolean
    ''' <summary>
    ''' Normalized name of the window being handled, either a WinForms form name or the WPF root
    ''' visual's type string; used here to build "Form" title keys.
    ''' </summary>
    Private _currentRootName As String

    ''' <summary>
    ''' Handles the grid's context menus first, then the columns. A column's key is prefix plus its
    ''' Name, or plus its Caption when Name is empty; columns with neither are skipped. Example:
    ''' prefix "ViewGrid" and a column named "Company" give NormalizeText("ViewGridCompany").
    ''' </summary>
    Private Sub TranslateGridColumns(ByVal e As C1FlexGrid, ByVal prefix As String)
        Dim obVertaling As String

        TranslateContextMenus(e)
        Dim key As String = String.Empty
        For i As Integer = 0 To e.Cols.Count - 1
            If e.Cols(i).Name <> String.Empty Then
                key = prefix & e.Cols(i).Name
            ElseIf e.Cols(i).Caption <> String.Empty Then
                key = prefix & e.Cols(i).Caption
            Else
                Continue For
            End If
            key = NormalizeText(key)
            ' The lookup runs in both modes, but its result is only used when translations are
            ' applied.
            obVertaling = LookupText(key)
            Select Case _applyTranslations
                Case True
                    ' Records the current caption, which may itself be empty when the key came
                    ' from Name.
                    RecordEntry(key, e.Cols(i).Caption)
                Case False
                    If obVertaling IsNot Nothing Then
                        e.Cols(i).Caption = obVertaling
                    End If
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Razendsnelle manier van ofwel velden in de Translate tabel zetten, 
    ''' ofwel de velden van de Translate tabel vertalen vanuit het woordenbok geladen bij de start van de activ.
    ''' Kijk naar de module level boolean om te kijken of de velden in Translate moeten gezet worden of het nu wel of niet het geval is.
    ''' </summary>
    Private Sub TranslateMenuStrip(ByVal e As MenuStrip, ByVal prefix As String)

        Dim menuItemCollection As ToolStripItemCollection
        Dim Translate As String

        'Eerst gaan we alles in de Translate zetten (via de TranslateGrid DEBUG kunnen we deze dan inladen in dt)
        '*******************************************************************************************************
        For i As Integer = 0 To e.Items.Count - 1
            ' Top-level keys use the item Name as is, with no normalization, unlike the dropdown
            ' keys below.
            Translate = prefix & e.Items(i).Name
            Select Case _applyTranslations
                Case True
                    RecordEntry(Translate, e.Items(i).Text)

                Case False
                    'We kijken of er een vertaling is voor het veld Translate
                    If LookupText(Translate) IsNot Nothing Then
                        e.Items(i).Text = LookupText(Translate)
                    End If
            End Select
            ' Only one level of dropdown items is walked below each top-level menu item.
            If Not TypeOf e.Items(i) Is ToolStripMenuItem Then Continue For
            menuItemCollection = CType(e.Items(i), ToolStripMenuItem).DropDownItems

            For j As Integer = 0 To menuItemCollection.Count - 1
                ' Dropdown keys come from the item's current Text, so once a text has been
                ' replaced, a later pass builds its key from the translated text.
                Translate = prefix & NormalizeKeyword(menuItemCollection(j).Text)
                Select Case _applyTranslations
                    Case True
                        RecordEntry(Translate, menuItemCollection(j).Text)

                    Case False
                        'We kijken of er een vertaling is voor het veld Translate
                        If LookupText(Translate) IsNot Nothing Then
                            menuItemCollection(j).Text = LookupText(Translate)
                        End If
                End Select
            Next
        Next

    End Sub

    ''' <summary>
    ''' Tabs are only ever looked up here, never recorded. e.Parent must be set, since its Name is
    ''' part of the key.
    ''' </summary>
    Private Sub TranslateTabPages(ByVal e As System.Windows.Forms.TabControl)

        ' The key is the parent name, control name and tab text joined, then normalized. A tab
        ' without a translation keeps its text.
        For Each tabblad As Object In e.TabPages
            ' tabblad is Object, so Text is read and written late-bound. Example: parent "pnl",
            ' control "tabs" and tab "General" look up NormalizeText("pnltabsGeneral").
            Dim vertaling As String = LookupText(NormalizeText(e.Parent.Name & e.Name & tabblad.Text))
            If vertaling IsNot Nothing Then tabblad.Text = vertaling
        Next
    End Sub
    ''' <summary>
    ''' List-change handler for a grid: re-translates its context menus and columns whenever the
    ''' bound list changes.
    ''' </summary>
    Private Sub OnGridListChanged(ByVal e As Object, ByVal args As ListChangedEventArgs)

        ' Every member access on e is late-bound; any exception from a missing member or a failed
        ' cast is swallowed, so a list change never raises from translation.
        Try
            If e.columns IsNot Nothing Then
                If e IsNot Nothing Then
                    TranslateContextMenus(CType(e, Control))
                    ' The column prefix is the current Act view name followed by names read
                    ' through the nested columns members and the grid's own name.
                    TranslateGridColumns(CType(e, C1FlexGrid), AppState.ActApplication.CurrentViewName & e.columns.columns.columns.name & e.columns.columns.name & e.name)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Finds the WPF content of a WinForms ElementHost and passes it to TranslateTree, with
    ''' exceptions swallowed by the outer handler.
    ''' </summary>
    Private Sub TranslateElementHost(ByVal e As ElementHost)
        Try
            Dim el As UIElement = e.Child
            If TypeOf el Is PendingItemsControl Then
                Dim hosted As PendingItemsControl = CType(el, PendingItemsControl)

                ' Both known hosted controls are expected to have a Grid as Content; each child of
                ' that grid is translated separately.
                Dim grid = CType(hosted.Content, System.Windows.Controls.Grid)
                For index As Integer = 0 To grid.Children.Count - 1
                    Dim child = grid.Children(index)
                    ' Each child has its own handler, so one failing child does not stop the rest.
                    Try
                        TranslateTree(child)
                    Catch ex As Exception

                    End Try
                Next
            ElseIf TypeOf el Is RunWorkflowControl Then
                Dim hosted As RunWorkflowControl = CType(el, RunWorkflowControl)

                Dim grid = CType(hosted.Content, System.Windows.Controls.Grid)
                For index As Integer = 0 To grid.Children.Count - 1
                    Dim child = grid.Children(index)
                    ' No inner handler here: an exception ends the loop and the remaining children
                    ' stay untranslated.
                    TranslateTree(child)
                Next
            Else
                TranslateTree(el)

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnToolStripEvent(sender As Object, e As EventArgs)
        ' The prefix is built late-bound from sender's MenuStrip chain and its Name, and nothing
        ' here catches a failure.
        TranslateToolStrip(CType(sender, ToolStrip), sender.MenuStrip.MenuStrip.Name & sender.MenuStrip.Name & sender.Name)
    End Sub

    ''' <summary>
    ''' Uses the older ContextMenu and MenuItem classes. Recording takes every top-level item and
    ''' its direct subitems by text alone; applying looks up "ContextMenu" plus the normalized
    ''' keyword of the text.
    ''' </summary>
    Private Sub TranslateContextMenus(ByVal e As Control)
        'Als de controls een Contextmenu hebben moeten wij ons op hun niveau bevinden
        If e.ContextMenu IsNot Nothing Then
            Select Case _applyTranslations
                Case True   'Opbouwen Translate
                    For Each hoofditem As System.Windows.Forms.MenuItem In e.ContextMenu.GetContextMenu.MenuItems
                        RecordReversedEntry(hoofditem.Text)
                        If hoofditem.MenuItems.Count <> 0 Then
                            For Each submenuitem As System.Windows.Forms.MenuItem In hoofditem.MenuItems
                                RecordReversedEntry(submenuitem.Text)
                            Next
                        End If
                    Next

                Case False
                    For Each itm As System.Windows.Forms.MenuItem In e.ContextMenu.GetContextMenu.MenuItems
                        Dim vert As String = LookupText("ContextMenu" & NormalizeKeyword(itm.Text))
                        If vert IsNot Nothing Then
                            itm.Text = vert
                            ' Subitems are only visited when their parent item had a translation;
                            ' their keys come from their own texts, not from the parent's.
                            If itm.MenuItems.Count <> 0 Then
                                For Each submenuitem As System.Windows.Forms.MenuItem In itm.MenuItems
                                    Dim subvertaling As String = LookupText("ContextMenu" & NormalizeKeyword(submenuitem.Text))
                                    If subvertaling IsNot Nothing Then
                                        submenuitem.Text = subvertaling
                                    End If
                                Next
                            End If
                        End If
                    Next
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The group key is NormalizeText("ExplorerBar" plus the group Key), so the visible caption
    ''' never takes part in it.
    ''' </summary>
    Private Sub TranslateExplorerBarGroups(ByVal uExplorerBar As UltraExplorerBar)
        Dim captionText As String
        Dim groupKey As Object

        'En de Werken met files
        If uExplorerBar.Groups.Count > 0 Then

            If Not _topPartLoaded Then
                BovensteDeelOphalen(uExplorerBar)
            End If

            ' Groups are read through Groups.All(i) for the caption and the group, but through
            ' Groups(i) for the key.
            For i As Integer = 0 To uExplorerBar.Groups.Count - 1
                captionText = CType(uExplorerBar.Groups.All(i), UltraExplorerBarGroup).Text
                Dim group As UltraExplorerBarGroup = CType(uExplorerBar.Groups.All(i), UltraExplorerBarGroup)
                groupKey = NormalizeText("ExplorerBar" & uExplorerBar.Groups(i).Key)
                Select Case _applyTranslations
                    Case True
                        RecordEntry(groupKey, captionText)
                    Case False
                        If LookupText(groupKey) IsNot Nothing Then
                            group.Text = LookupText(groupKey)
                        Else
                            If captionText <> String.Empty Then
                                RecordEntry(groupKey, captionText)
                            End If
                        End If
                End Select
            Next
        End If
    End Sub
    ''' <summary>
    ''' Event-handler form of TranslateExplorerBarGroups for a bar passed as sender, which must be
    ''' an UltraExplorerBar or the cast throws. It also sets the text shown in the collapsed
    ''' navigation pane.
    ''' </summary>
    Public Sub NBDingToegevoegd(ByVal sender As Object, ByVal e As EventArgs)
        Dim captionText As String
        Dim groupKey As String


        Dim group As UltraExplorerBarGroup
        Dim uExplorerBar As UltraExplorerBar
        uExplorerBar = CType(sender, UltraExplorerBar)

        'En de Werken met files
        If uExplorerBar.Groups.Count > 0 Then

            If Not _topPartLoaded Then
                BovensteDeelOphalen(uExplorerBar)
            End If

            For i As Integer = 0 To uExplorerBar.Groups.Count - 1
                captionText = CType(uExplorerBar.Groups.All(i), UltraExplorerBarGroup).Text
                group = CType(uExplorerBar.Groups.All(i), UltraExplorerBarGroup)

                groupKey = NormalizeText("ExplorerBar" & uExplorerBar.Groups(i).Key)
                Select Case _applyTranslations
                    Case True
                        RecordEntry(groupKey, captionText)
                    Case False
                        Dim translation As String = LookupText(groupKey)
                        If translation IsNot Nothing Then
                            group.Text = translation
                            ' Keeps the collapsed navigation pane text the same as the translated
                            ' group caption.
                            group.Settings.NavigationPaneCollapsedGroupAreaText = translation
                        ElseIf captionText <> String.Empty Then
                            RecordEntry(groupKey, captionText)
                        End If
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Walks three levels: the bar's items, their SubItems and those items' SubItems. Keys are the
    ''' bare item names, with no prefix or normalization.
    ''' </summary>
    Private Sub TranslateBarItems(ByVal e As Bar)
        Dim Translate As String

        For i As Integer = 0 To e.Items.Count - 1
            Translate = e.Items(i).Name
            Select Case _applyTranslations
                Case True
                    RecordEntry(Translate, e.Items(i).Text)
                Case False
                    If LookupText(Translate) IsNot Nothing Then
                        e.Items(i).Text = LookupText(Translate)
                    End If
            End Select
            ' Subitems are handled late-bound as Object, so any item type with Name, Text,
            ' TooltipText and SubItems works here.
            For Each subitem As Object In e.Items(i).SubItems

                Translate = subitem.Name
                Select Case _applyTranslations
                    Case True
                        RecordEntry(Translate, subitem.Text)
                    Case False
                        If LookupText(Translate) IsNot Nothing Then
                            subitem.Text = LookupText(Translate)
                            ' Below the top level the tooltip is given the same translated text as
                            ' the caption.
                            subitem.TooltipText = LookupText(Translate)
                        End If
                End Select
                For Each subsubitem As Object In subitem.SubItems
                    Translate = subsubitem.Name
                    Select Case _applyTranslations
                        Case True
                            RecordEntry(Translate, subsubitem.Text)
                        Case False
                            If LookupText(Translate) IsNot Nothing Then
                                subsubitem.Text = LookupText(Translate)
                                subsubitem.TooltipText = LookupText(Translate)
                            End If
                    End Select
                Next
            Next
        Next
    End Sub


    ''' <summary>
    ''' gebeurtenis.Pakker is used as a window handle: a WinForms Form is handled directly, and
    ''' otherwise a WPF root is looked up when Klas contains "UserControl".
    ''' </summary>
    Private Sub TranslateWindowByEvent(ByVal e As Object, ByVal gebeurtenis As WelkeACTGebeurtenis)
        Dim openedForm As Form
        Dim naamsobje As String


        ' TryCast yields Nothing both for handles with no WinForms control and for controls that
        ' are not a Form, and either case goes to the WPF branch.
        openedForm = TryCast(Control.FromHandle(gebeurtenis.Pakker), Form)

        If openedForm IsNot Nothing Then

            ' Forms whose name contains a dot, and instances of the plain Form type, are left
            ' untouched.
            If Not openedForm.Name.Contains(".") _
                       And Not openedForm.GetType.ToString = "System.Windows.Forms.Form" _
                       Then
                'Naam van het vak
                naamsobje = NormalizeKeyword(openedForm.Name)

                'Naam van de form
                Select Case _applyTranslations
                    Case True
                        RecordEntry("Form" & naamsobje, openedForm.Text)

                    Case False
                        ' Form titles are recorded and looked up with "Form" in front of the
                        ' normalized name.
                        If LookupText("Form" & naamsobje) IsNot Nothing Then
                            openedForm.Text = LookupText("Form" & naamsobje)
                        End If

                        ' Only set in lookup mode; when recording, _currentRootName keeps its
                        ' earlier value.
                        _currentRootName = naamsobje
                End Select

                Dim venster As Object = Control.FromHandle(gebeurtenis.Pakker)
                If venster IsNot Nothing Then
                    ' Child controls are handled by TranslateControls, with the window's own name
                    ' as the key prefix.
                    TranslateControls(CType(venster, Control), venster.Name)
                End If


            End If
        Else 'Andere vensters dan Form (UserControls)

            ' InStr returns a position, and any non-zero value converts to True.
            If InStr(gebeurtenis.Klas, "UserControl") Then
                Dim source As HwndSource

                Dim delayDialog As ACTDelayActivityEditorDialog
                Dim manageDialog As ManageWorkflowsDialog
                Dim sendDialog As SendEmailActivityEditorDialog
                Dim scheduleDialog As ScheduleACTActivityEditorDialog
                Dim editorDialog As WorkflowEditorDialog
                Dim decorator As AdornerDecorator

                Try
                    source = HwndSource.FromHwnd(gebeurtenis.Pakker)
                    ' Cleared first, so if RootVisual throws below, the name is left empty rather
                    ' than naming the previous window.
                    _currentRootName = String.Empty

                    ' The root's ToString is used; for the dialog types below that string is the
                    ' full type name that the Select Case compares against.
                    _currentRootName = NormalizeText(source.RootVisual.ToString)

                    ' Dispatch is on the full type name string of the WPF root. Content
                    ' translation waits for ContentRendered, or Initialized for AdornerDecorator,
                    ' so ApplyTranslation runs once the window's content exists. Only three dialog
                    ' types get their Title set right away, where there is a translation for it.
                    Select Case source.RootVisual.ToString
                        Case "Act.UI.Workflow.Dialogs.ACTDelayActivityEditorDialog"
                            delayDialog = source.RootVisual
                            AddHandler delayDialog.ContentRendered, AddressOf ApplyTranslation
                        Case "Act.UI.Workflow.Dialogs.ManageWorkflowsDialog"
                            manageDialog = source.RootVisual
                            AddHandler manageDialog.ContentRendered, AddressOf ApplyTranslation
                        Case "Act.UI.Workflow.Dialogs.SendEmailActivityEditorDialog"
                            sendDialog = source.RootVisual
                            If LookupText("Form" & _currentRootName) IsNot Nothing Then sendDialog.Title = LookupText("Form" & _currentRootName)

                            AddHandler sendDialog.ContentRendered, AddressOf ApplyTranslation
                        Case "Act.UI.Workflow.Dialogs.ScheduleACTActivityEditorDialog"
                            scheduleDialog = source.RootVisual
                            If LookupText("Form" & _currentRootName) IsNot Nothing Then scheduleDialog.Title = LookupText("Form" & _currentRootName)

                            AddHandler scheduleDialog.ContentRendered, AddressOf ApplyTranslation
                        Case "Act.UI.Workflow.Dialogs.WorkflowEditorDialog"
                            editorDialog = source.RootVisual
                            If LookupText("Form" & _currentRootName) IsNot Nothing Then editorDialog.Title = LookupText("Form" & _currentRootName)

                            AddHandler editorDialog.ContentRendered, AddressOf ApplyTranslation

                        Case "System.Windows.Documents.AdornerDecorator"
                            decorator = source.RootVisual
                            AddHandler decorator.Initialized, AddressOf ApplyTranslation
                        Case Else
                            ' Root types not listed above are passed to ReservedHook with their
                            ' type name and get no translation handler.
                            ReservedHook("We got a userControl with second level name : " & source.RootVisual.GetType.ToString)

                    End Select
                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

End Class
End Namespace
