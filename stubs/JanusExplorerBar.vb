' Stand-in for the third-party explorer bar control Janus.Windows.ExplorerBar.ExplorerBar: a control
' holding groups that hold items, each with a text.
Namespace Janus.Windows.ExplorerBar

    Public Class ExplorerBarItem
        Public Property Text As String = String.Empty
    End Class

    Public Class ExplorerBarGroup
        Public Property Text As String = String.Empty
        Public ReadOnly Property Items As New List(Of ExplorerBarItem)
    End Class

    Public Class ExplorerBar
        Inherits Control
        Public ReadOnly Property Groups As New List(Of ExplorerBarGroup)
    End Class

End Namespace
