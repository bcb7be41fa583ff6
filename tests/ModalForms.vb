''' <summary>
''' Lets a test go through a modal dialog: once a form of type T shows, the action runs on it; the
''' action ends the dialog.
''' </summary>
Friend Module ModalForms
    Friend Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If TypeOf open Is T AndAlso open.Visible Then
                        poll.Dispose()
                        action(CType(open, T))
                        Return
                    End If
                Next
            End Sub
        poll.Start()
    End Sub

    ''' <summary>The item of the options dialog's File menu with this name.</summary>
    Friend Function OptionsMenuItem(ByVal options As KiesTaal, ByVal name As String) As ToolStripItem
        Return CType(options.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems(name)
    End Function
End Module
