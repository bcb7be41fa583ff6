' Translates the visible text of the host window's controls, tool strips, grids, explorer bars and
' DotNetBar bars, or records their current text, depending on _applyTranslations. The tree walkers
' build a key for each control by joining names along its path. The three-argument
' TranslateControl then normalizes that key and dispatches on the control's type, and the tool
' strip and bar methods do the same for each item. When the flag is True, each key and its
' original text go to RecordEntry and nothing changes; when False, a non-Nothing LookupText result
' replaces the text.
#Region "Imports"

Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CompilerServices
Imports Infragistics.Win.UltraWinExplorerBar
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
#End Region

Namespace ACTtranslator
Partial Public Class MijnVertaling
    Implements Act.UI.IPlugin

    ''' <summary>
    ''' Mode switch read by every translate method: True means record keys and original text through
    ''' RecordEntry without changing anything, False means look up and apply replacement text.
    ''' </summary>
    Private _applyTranslations As Boolean

    ''' <summary>
    ''' Recurses through every descendant of Ctrl, including children with empty text, whose own
    ''' children are still visited.
    ''' </summary>
    Public Sub BovensteDeelOphalen(ByVal Ctrl As Control)

        Dim child As Control
        For Each child In Ctrl.Controls
            ' The prefix depends only on the parent, so all siblings share it; for a parent named
            ' "Main" and a child named "btnOk" the key passed on is "bytemainbtnOk", before
            ' TranslateControl normalizes it further.
            Dim prefix As String = "byte" + LCase(Ctrl.Name)
            Dim Text As String

            If Not child.Text = String.Empty Then
                ' An unnamed child cannot supply a name, so its key comes from the normalized
                ' value of a property read by name at run time.
                If child.Name = String.Empty Then
                    Text = NormalizeText(CallByName(child, StringResources.bytf(-1247059111), CallType.Get))
                    TranslateControl(child, prefix & Text, child.Text)
                Else
                    TranslateControl(child, prefix & child.Name, child.Text)
                End If
            End If

            BovensteDeelOphalen(child)
        Next

    End Sub

    ''' <summary>
    ''' Starts a full pass over the top-level controls of the application window, using the
    ''' one-argument overload for each.
    ''' </summary>
    Private Sub TranslateAllControls()
        Dim item As Object

        For Each item In CType(AppState.ActApplication, Control).Controls
            TranslateControl(item)
        Next
    End Sub

    Private Sub TranslateControl(ByVal e)
        ' The container itself is handled first, keyed by its bare name, before its children are
        ' walked.
        TranslateControl(e, e.Name, e.Text)

        Dim prefix As String
        Dim item As Object
        Dim level1 As Control, level2 As Control, level3 As Control, level4 As Control
        Dim level5 As Object
        Dim level6 As Control, panelChild As Control

        For Each item In e.Controls
            ' Explorer bars are matched by type name and handled by their own group translator
            ' instead of the nested walk.
            If InStr(item.GetType.ToString, "ExplorerBar") Then
                Dim bar As UltraExplorerBar = CType(item, UltraExplorerBar)
                TranslateExplorerBarGroups(bar)

                ' This is attached on every pass without a matching RemoveHandler.
                AddHandler bar.VisibleChanged, AddressOf NBDingToegevoegd
            Else
                prefix = item.Name
                TranslateControl(item, prefix, item.Text)

                ' Instead of recursing, the walk goes through fixed nested loops down to six
                ' levels, so anything deeper is not visited here; each key joins the names of the
                ' controls along the path.
                For Each level1 In item.Controls
                    prefix = item.Name & level1.Name
                    TranslateControl(level1, prefix, level1.Text)
                    For Each level2 In level1.Controls
                        TranslateControl(level2, level1.Name + level2.Name, level2.Text)
                        For Each level3 In level2.Controls
                            TranslateControl(level3, level1.Name + level2.Name + level3.Name, level3.Text)

                            For Each level4 In level3.Controls
                                prefix = level1.Name + level3.Name + level4.Name
                                TranslateControl(level4, prefix, level4.Text)

                                ' level5 is declared as Object, so the member calls on it below
                                ' are late-bound.
                                For Each level5 In level4.Controls

                                    TranslateControl(level5, level1.Name + level3.Name + level4.Name & level5.Name, level5.Text)

                                    For Each level6 In level5.Controls
                                        TranslateControl(level6, level1.Name + level3.Name + level4.Name & level5.Name & level6.Name, level6.Text)
                                    Next
                                    If TypeOf level5 Is C1FlexGrid Then
                                        prefix = level1.Name + level3.Name + level4.Name & level5.Name
                                        TranslateControl(level5, prefix, level5.Text)
                                    ElseIf TypeOf level5 Is Panel Then
                                        For Each panelChild In level5.Controls
                                            prefix = level1.Name + level3.Name + level4.Name & level5.Name & panelChild.Name
                                            TranslateControl(panelChild, prefix, panelChild.Text)
                                            If TypeOf panelChild Is ToolStrip Then
                                                ' A tool strip inside a panel is translated a second
                                                ' time under a longer key that also includes
                                                ' level2's name.
                                                TranslateControl(panelChild, level1.Name + level2.Name + level3.Name + level4.Name & level5.Name & panelChild.Name, panelChild.Text)
                                            ElseIf TypeOf panelChild Is C1FlexGrid Then
                                                prefix = level1.Name + level3.Name + level4.Name & level5.Name & panelChild.Name
                                                TranslateControl(panelChild, prefix, panelChild.Text)
                                            End If
                                        Next

                                    ElseIf TypeOf level5 Is ToolStrip Then
                                        TranslateControl(level5, level1.Name + level2.Name + level3.Name + level4.Name & level5.Name, level5.Text)
                                    End If

                                Next
                            Next
                        Next
                    Next
                Next
            End If

        Next


    End Sub

    ''' <summary>
    ''' Central dispatcher for one control: it normalizes the key, skips excluded types, then
    ''' applies a type-specific strategy, falling back to plain text replacement.
    ''' </summary>
    Private Sub TranslateControl(ByVal e As Object, ByVal key As String, ByVal originalText As String)
        ' The normalized key is passed to a Microsoft.VisualBasic.Strings function chosen by name
        ' at run time, and its result becomes the lookup key.
        key = CStr(NewLateBinding.LateGet(Nothing, GetType(Strings), StringResources.bytf(-1247058964), New Object() {NormalizeText(key)}, Nothing, Nothing, Nothing))

        ' Controls whose type name equals any of three resource strings, or contains a fourth, are
        ' left entirely alone.
        If Not e.GetType.ToString = StringResources.bytf(-1247058952) And InStr(e.GetType.ToString, StringResources.bytf(-1247058979)) = 0 And Not e.GetType.ToString = StringResources.bytf(-1247059913) And Not e.GetType.ToString = StringResources.bytf(-1247059866) Then
            If TypeOf e Is ToolStrip Then
                Dim strip As ToolStrip = TryCast(e, ToolStrip)
                TranslateToolStrip(strip, key)
            ElseIf TypeOf e Is C1FlexGrid Then
                Dim grid As C1FlexGrid = CType(e, C1FlexGrid)
                ' Removing before adding keeps exactly one subscription even though the same grid
                ' is visited on every pass.
                RemoveHandler grid.AfterDataRefresh, AddressOf OnGridListChanged
                AddHandler grid.AfterDataRefresh, AddressOf OnGridListChanged
            ElseIf e.GetType.ToString = StringResources.bytf(-1247059892) Or e.GetType.ToString = StringResources.bytf(-1247059790) Or e.GetType.ToString = StringResources.bytf(-1247059818) Then
                ' These wrapper types expose their grid through a property read by name, and that
                ' grid gets the same single subscription.
                Dim innerGrid As C1FlexGrid = TryCast(CallByName(e, StringResources.bytf(-1247059767), CallType.Get), C1FlexGrid)
                RemoveHandler innerGrid.AfterDataRefresh, AddressOf OnGridListChanged
                AddHandler innerGrid.AfterDataRefresh, AddressOf OnGridListChanged
            ElseIf TypeOf e Is Bar Then
                TranslateBarItems(CType(e, Bar))
            ElseIf e.Name = StringResources.bytf(-1247059756) And Not TypeOf e Is Act.UI.IdlePage Then
                Try
                    ' Failures such as a browser with no loaded document are swallowed, so that
                    ' page keeps its current address.
                    Dim url As Uri = TranslateUrl(CType(e, WebBrowser).Document.Url)
                    CallByName(e, StringResources.bytf(-1247059670), CallType.Method, url)
                Catch ex As Exception
                End Try
            ElseIf TypeOf e Is Act.UI.IdlePage Then
                ' The first child control is assumed to be the WebBrowser. As above, a page with
                ' no document yet is left as it is.
                Try
                    Dim pageUrl As Uri = CType(e.Controls(0), WebBrowser).Document.Url
                    Dim browser As WebBrowser = CType(e.Controls(0), WebBrowser)
                    browser.Url = TranslateUrl(pageUrl)
                Catch ex As Exception
                End Try
            ElseIf TypeOf e Is StatusBar Then
                ' Status bars are left as they are
            Else
                Select Case _applyTranslations
                    Case False
                        TranslateContextMenus(CType(e, Control))
                        ' The text is set both directly and through a property named at run time,
                        ' each in its own Try, so a control lacking one of them still gets the
                        ' other.
                        If LookupText(key) IsNot Nothing Then
                            Try
                                e.Text = LookupText(key)
                            Catch ex As Exception
                            End Try
                            Try
                                CallByName(e, StringResources.bytf(-1247059659), CallType.Let, LookupText(key))
                            Catch ex As Exception
                            End Try
                        End If
                    Case True
                        RecordEntry(key, originalText)
                        TranslateContextMenus(CType(e, Control))
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' With zero items the loop body never runs, so ItemAdded is not hooked for an empty strip.
    ''' </summary>
    Private Sub TranslateToolStrip(ByVal e As ToolStrip, ByVal prefix As String)
        Dim i As Integer
        For i = 0 To e.Items.Count - 1
            RemoveHandler e.ItemAdded, AddressOf OnToolStripEvent
            AddHandler e.ItemAdded, AddressOf OnToolStripEvent
            ' Keys include the current view name, so the same strip item can have different texts
            ' per view; view "Contacts", prefix "x" and item "btnSave" give "ContactsxbtnSave".
            Dim tbref As String = AppState.ActApplication.CurrentViewName & prefix & e.Items.Item(i).Name

            Select Case _applyTranslations

                Case False
                    TranslateContextMenus(e)
                    Dim translated = LookupText(tbref)
                    If translated IsNot Nothing Then
                        e.Items(i).Text = translated
                        e.Items(i).ToolTipText = translated
                        ' Drop-down entries are looked up only when their button had a
                        ' translation, each under the button's key plus the entry's name.
                        If TypeOf e.Items(i) Is ToolStripDropDownButton Then
                            Dim dropDownButton As ToolStripDropDownButton = CType(e.Items.Item(i), ToolStripDropDownButton)
                            For Each menuItem As Object In dropDownButton.DropDown.Items
                                If LookupText(tbref & menuItem.Name) IsNot Nothing Then
                                    menuItem.Text = LookupText(tbref & menuItem.Name)
                                End If
                            Next
                        End If

                    End If
                Case True
                    TranslateContextMenus(e)
                    RecordEntry(tbref, e.Items(i).Text)
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Unlike TranslateToolStrip, this keys each item by its own normalized text rather than its
    ''' name and view, so items with the same text share one translation.
    ''' </summary>
    Private Sub TranslateToolStripByText(ByVal e As ToolStrip, ByVal prefix As String)
        Dim i As Integer
        For i = 0 To e.Items.Count - 1
            Dim keyword As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringResources.bytf(-1247058964), New Object() {NormalizeKeyword(e.Items.Item(i).Text)}, Nothing, Nothing, Nothing)

            Select Case _applyTranslations

                Case False
                Case True
                    TranslateContextMenus(e)
                    RecordEntry(CStr(keyword), e.Items.Item(i).Text)
                    ' In record mode, the item is skipped after recording, so the lookup below
                    ' runs only when the flag is False.
                    Continue For
            End Select

            TranslateContextMenus(e)
            Dim newText = LookupText(CStr(keyword))
            If newText IsNot Nothing Then
                e.Items.Item(i).Text = newText
                e.Items.Item(i).ToolTipText = newText
            End If


        Next


    End Sub

#Region "DotNetBar"


    Private Sub TranslateBar(ByVal e As Bar, ByVal prefix As String)

        'Code doorgeven (prefix)
        Dim i As Integer
        For i = 0 To e.Items.Count - 1

            ' Top-level items are keyed by prefix plus item name.
            Dim tbref As String = prefix + e.Items(i).Name
            If _applyTranslations Then
                RecordEntry(tbref, e.Items(i).Text)
            Else
                If LookupText(tbref) IsNot Nothing Then e.Items(i).Text = LookupText(tbref)

            End If


            Dim subitem As Object

            For Each subitem In e.Items(i).SubItems
                ' Sub-item keys use the prefix and the sub-item's name but not its parent item's
                ' name, so same-named sub-items under different items share a key.
                tbref = prefix & subitem.Name
                If _applyTranslations Then
                    RecordEntry(tbref, subitem.Text)
                Else
                    If LookupText(tbref) IsNot Nothing Then
                        subitem.Text = LookupText(tbref)
                        subitem.Tooltip = LookupText(tbref)

                    End If
                End If
                Dim subsubitem As Object
                For Each subsubitem In subitem.SubItems

                    ' Third-level keys chain the prefix, the sub-item name and their own name;
                    ' tooltips get the same translated text as the label.
                    tbref = prefix & subitem.Name & subsubitem.Name
                    If _applyTranslations Then
                        RecordEntry(tbref, subsubitem.Text)
                    Else
                        If LookupText(tbref) IsNot Nothing Then
                            subsubitem.Text = LookupText(tbref)
                            subsubitem.Tooltip = LookupText(tbref)
                        End If

                    End If

                Next
            Next

        Next

    End Sub

#End Region

End Class
End Namespace
