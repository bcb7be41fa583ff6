' Walks a mixed tree of WPF elements and Windows Forms controls depth-first, starting from one
' object and recursing into children, items, content, headers, tooltips and hosted controls. Each
' step picks a branch by the exact runtime type name of the object, so a subclass of a handled
' type matches no branch and is skipped. For text-bearing elements it builds a lookup key from one
' fixed resource prefix, then _currentRootName, then an identifier such as Uid, Name plus index,
' HeaderText or Caption, and passes the element and key to the late-bound helpers. Every key reads
' _currentRootName, so that field must hold the intended root before the walk starts. Workflow
' managers are also subscribed to PropertyChanged so their definitions are translated again later.
Imports System.Reflection
Imports System.Windows
Imports Act.UI.Workflow
Imports Act.UI.Workflow.Designer
Imports Act.UI.Workflow.Design.Recurrence

Namespace ACTtranslator
    Partial Public Class MijnVertaling

#Region "File Functions - Translate files"
        ''' <summary>
        ''' recursive everything
        ''' </summary>
        Private Sub TranslateTree(ByVal e As Object)
            ' The Nothing check here lets each branch pass Content, Child, ToolTip or a property
            ' read without checking it first, since a Nothing child simply ends that path.
            If Not e Is Nothing Then
                ' Type.ToString gives the full type name, and the Case values are compared with it
                ' exactly; a type with no matching Case falls through and is left untranslated.
                Select Case e.GetType.ToString()
                    Case StringResources.bytf(-1247057235)
                        ' e is Object, so Children is read late-bound; this branch walks every
                        ' child of a panel-like element in collection order.
                        Dim children As Controls.UIElementCollection = e.Children
                        For index As Integer = 0 To children.Count - 1
                            TranslateTree(children.Item(index))
                        Next

                    Case StringResources.bytf(-1247057180)
                        ' Items is read late-bound and each item is recursed; plain data items
                        ' only do something if their own type name matches a Case.
                        For index As Integer = 0 To e.Items.Count - 1
                            TranslateTree(e.Items(index))
                        Next

                    Case StringResources.bytf(-1247057199)
                        Dim expander As Controls.Expander = CType(e, Controls.Expander)

                        If expander.HasContent Then
                            ' Content is walked before the header is set, so nested elements are
                            ' handled first.
                            TranslateTree(expander.Content)
                        End If

                        If expander.HasHeader Then
                            ' The header key ends with the Uid, so expanders without a Uid under
                            ' the same root share one key.
                            TrySetLateBoundValue(expander, StringResources.bytf(-1247059486) & _currentRootName & expander.Uid)
                        End If

                    Case StringResources.bytf(-1247057096)
                        Dim border As Controls.Border = CType(e, Controls.Border)
                        If Not border.Child Is Nothing Then
                            TranslateTree(border.Child)
                        End If

                    Case StringResources.bytf(-1247057123)
                        Dim tabControl As Controls.TabControl = CType(e, Controls.TabControl)
                        For index As Integer = 0 To tabControl.Items.Count - 1
                            ' Each item must be a TabItem; the cast sits outside any Try, so any
                            ' other item type raises InvalidCastException from this call.
                            Dim tabItem As Controls.TabItem = CType(tabControl.Items.Item(index), Controls.TabItem)
                            If tabItem.HasHeader Then
                                TrySetLateBoundValue(tabItem, StringResources.bytf(-1247059486) & _currentRootName & tabItem.Uid)
                            End If
                            If tabItem.HasContent Then
                                TranslateTree(tabItem.Content)
                            End If
                        Next

                    Case StringResources.bytf(-1247057078)
                        ' Grid and StackPanel below follow the same pattern as the generic panel
                        ' branch, recursing into each child without building a key for the panel
                        ' itself.
                        Dim grid As Controls.Grid = CType(e, Controls.Grid)
                        For index As Integer = 0 To grid.Children.Count - 1
                            Dim element As UIElement = grid.Children.Item(index)
                            TranslateTree(element)
                        Next
                    Case StringResources.bytf(-1247056983)
                        Dim stackPanel As Controls.StackPanel = CType(e, Controls.StackPanel)
                        For index As Integer = 0 To stackPanel.Children.Count - 1
                            Dim element As UIElement = stackPanel.Children.Item(index)
                            TranslateTree(element)
                        Next

                    Case StringResources.bytf(-1247058642)
                        ' Windows Forms children are reached this way, usually through the
                        ' WindowsFormsHost branch, and each control is recursed with the same
                        ' dispatch.
                        Dim tablePanel As System.Windows.Forms.TableLayoutPanel = CType(e, System.Windows.Forms.TableLayoutPanel)
                        For index As Integer = 0 To tablePanel.Controls.Count - 1
                            Dim child As System.Windows.Forms.Control = tablePanel.Controls.Item(index)
                            TranslateTree(child)
                        Next

                    Case StringResources.bytf(-1247057002)
                        Dim listView As Controls.ListView = CType(e, Controls.ListView)
                        If Not listView.View Is Nothing Then
                            ' View must be a GridView here; the key for each column is
                            ' ListView.Name plus its position, e.g. a list named "lst" gives
                            ' "lst0", "lst1", "lst2", so reordering columns changes which text
                            ' each one gets.
                            Dim gridView As Controls.GridView = DirectCast(listView.View, Controls.GridView)
                            For index As Integer = 0 To gridView.Columns.Count - 1
                                TrySetLateBoundValue(gridView.Columns.Item(index), StringResources.bytf(-1247059486) & _currentRootName & listView.Name & index.ToString)
                            Next
                        End If

                    Case StringResources.bytf(-1247056903)
                        Dim groupBox As Controls.GroupBox = CType(e, Controls.GroupBox)
                        ' The header key uses the Uid, and the content is walked afterwards only
                        ' when present.
                        If groupBox.Header IsNot Nothing Then
                            TrySetLateBoundValue(groupBox, StringResources.bytf(-1247059486) & _currentRootName & groupBox.Uid)
                        End If
                        If groupBox.Content IsNot Nothing Then
                            TranslateTree(groupBox.Content)
                        End If

                    Case StringResources.bytf(-1247057888)
                        ' CallByName reads a property chosen by resource name from this object and
                        ' walks whatever it returns; a Nothing result stops at the check at the
                        ' top.
                        TranslateTree(CallByName(e, StringResources.bytf(-1247057894), CallType.Get))
                    Case StringResources.bytf(-1247057820)
                        Dim image As Controls.Image = CType(e, Controls.Image)
                        ' The image itself gets no key; only its ToolTip, which can be an element
                        ' tree, is walked.
                        If Not image.ToolTip Is Nothing Then
                            TranslateTree(image.ToolTip)
                        End If
                    Case StringResources.bytf(-1247057848)
                        Dim host As Integration.WindowsFormsHost = CType(e, Integration.WindowsFormsHost)
                        ' This is the bridge from the WPF tree into a hosted Windows Forms control
                        ' tree.
                        If Not host.Child Is Nothing Then
                            TranslateTree(host.Child)
                        End If
                    Case StringResources.bytf(-1247057792)
                        Dim recurrence As RecurrenceManager = CType(e, RecurrenceManager)
                        ' The three views are handled the same way: each direct child control gets
                        ' text, then is recursed. The key uses the manager's own Caption (e is the
                        ' RecurrenceManager), so every child in the three views is given the same
                        ' key.
                        For index As Integer = 0 To CType(recurrence.DailyView, Control).Controls.Count - 1
                            ApplyLateBoundText(CType(recurrence.DailyView, Control).Controls.Item(index), StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                            TranslateTree(CType(recurrence.DailyView, Control).Controls.Item(index))
                        Next
                        For index As Integer = 0 To CType(recurrence.WeeklyView, Control).Controls.Count - 1
                            ApplyLateBoundText(CType(recurrence.WeeklyView, Control).Controls.Item(index), StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                            TranslateTree(CType(recurrence.WeeklyView, Control).Controls.Item(index))
                        Next
                        For index As Integer = 0 To CType(recurrence.MonthlyView, Control).Controls.Count - 1
                            ApplyLateBoundText(CType(recurrence.MonthlyView, Control).Controls.Item(index), StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                            TranslateTree(CType(recurrence.MonthlyView, Control).Controls.Item(index))
                        Next
                    Case StringResources.bytf(-1247057666)
                        Dim manager As UIWorkflowManager = CType(e, UIWorkflowManager)
                        ' Definitions are translated now, and the handler translates again
                        ' whenever the manager raises PropertyChanged. Removing before adding
                        ' keeps one subscription when the manager is visited again.
                        UpdateWorkflowDefinitions(manager)
                        Dim loader As WorkflowLoader = manager.WorkflowDesignerLoader
                        ' Nothing is kept from the loader read above; only the manager is used for
                        ' the subscription.
                        RemoveHandler manager.PropertyChanged, AddressOf ApplyTranslation
                        AddHandler manager.PropertyChanged, AddressOf ApplyTranslation
                    Case StringResources.bytf(-1247057626)
                        Dim comboBox As Controls.ComboBox = CType(e, Controls.ComboBox)
                        ' Each item gets two independent attempts, each in its own Try, so a
                        ' failure in the first (for example, an item that is not an XmlAttribute)
                        ' does not stop the second.
                        For index As Integer = 0 To comboBox.Items.Count - 1
                            Try
                                Dim attribute As Xml.XmlAttribute = DirectCast(comboBox.Items.Item(index), Xml.XmlAttribute)
                                ' For this lookup only Name plus index goes through NormalizeText;
                                ' the prefix and root name are added unnormalized. The attribute
                                ' value is replaced only when LookupText returns a value, so a
                                ' missing key leaves the text as it was.
                                Dim vertaling As String = LookupText(StringResources.bytf(-1247059486) & _currentRootName & NormalizeText(comboBox.Name & index.ToString()))
                                If vertaling IsNot Nothing Then attribute.Value = vertaling
                            Catch ex As Exception
                            End Try
                            Try
                                ' This second attempt builds the key from the raw Name plus index,
                                ' with no normalizing, e.g. "cboType0" for the first item.
                                ApplyLateBoundText(comboBox.Items.Item(index), StringResources.bytf(-1247059486) & _currentRootName & comboBox.Name & index.ToString)
                            Catch ex As Exception
                            End Try
                        Next
                    Case StringResources.bytf(-1247057655)
                        Dim button As Controls.Button = CType(e, Controls.Button)
                        ' Only plain string content is translated in place; other content, such as
                        ' a panel holding an image and text, is walked so its own elements get
                        ' keys.
                        If TypeOf button.Content Is String Then
                            Try
                                ApplyLateBoundValue(button, StringResources.bytf(-1247059486) & _currentRootName & NormalizeText(button.Uid))
                            Catch ex As Exception
                            End Try
                        Else
                            TranslateTree(button.Content)
                        End If
                    Case StringResources.bytf(-1247057550)
                        Dim checkBox As Controls.CheckBox = CType(e, Controls.CheckBox)
                        Try
                            ' CheckBox uses the normalized Uid whatever its content type, while
                            ' Label and RadioButton below use the raw Uid, so keys stored for
                            ' these types must follow the same rule.
                            ApplyLateBoundValue(checkBox, StringResources.bytf(-1247059486) & _currentRootName & NormalizeText(checkBox.Uid))
                        Catch ex As Exception
                        End Try
                    Case StringResources.bytf(-1247057579)
                        Try
                            ' HeaderText is read late-bound and used as-is as the identifier part
                            ' of the key.
                            ApplyLateBoundText(e, StringResources.bytf(-1247059486) & _currentRootName & e.HeaderText)
                        Catch ex As Exception
                        End Try
                    Case StringResources.bytf(-1247057525)
                        Dim label As Controls.Label = CType(e, Controls.Label)
                        Try
                            ApplyLateBoundValue(label, StringResources.bytf(-1247059486) & _currentRootName & label.Uid)
                        Catch ex As Exception
                        End Try
                    Case StringResources.bytf(-1247057425)
                        Dim radioButton As Controls.RadioButton = CType(e, Controls.RadioButton)
                        ' Unlike Button, a RadioButton with non-string content is neither
                        ' translated nor walked.
                        If TypeOf radioButton.Content Is String Then
                            Try
                                ApplyLateBoundValue(radioButton, StringResources.bytf(-1247059486) & _currentRootName & radioButton.Uid)
                            Catch ex As Exception
                            End Try
                        End If
                    Case StringResources.bytf(-1247057451), StringResources.bytf(-1247056325)
                        Try
                            ' Two type names share this branch; the Caption goes through a public
                            ' static Strings method, named by a resource string and called by
                            ' reflection, before it is added to the key.
                            ApplyLateBoundText(e, StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                        Catch ex As Exception
                        End Try
                    Case StringResources.bytf(-1247056286)
                        Try
                            ' The key joins the transformed Headers.Caption and then the element's
                            ' own transformed Caption with no separator, so the parent header text
                            ' comes first, e.g. "Date" and "Start" give "DateStart" after the root
                            ' name.
                            ApplyLateBoundText(e, StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Headers.Caption}) & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                        Catch ex As Exception
                        End Try
                    Case StringResources.bytf(-1247056317)
                        Try
                            ' Same key layout as the branch above, header caption first, then the
                            ' element's own caption.
                            ApplyLateBoundText(e, StringResources.bytf(-1247059486) & _currentRootName & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Headers.Caption}) & GetType(Strings).InvokeMember(StringResources.bytf(-1247058964), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {e.Caption}))
                        Catch ex As Exception
                        End Try
                End Select
            End If
        End Sub
#End Region

    End Class
End Namespace
