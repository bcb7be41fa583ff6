''' <summary>
''' Lets a test go through a modal dialog: once a form of type T shows, the action runs on it and
''' the form is closed.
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
                        open.Close()
                        Return
                    End If
                Next
            End Sub
        poll.Start()
    End Sub
End Module
