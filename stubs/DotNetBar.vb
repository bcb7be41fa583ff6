' Stand-in for the third-party tool bar control DevComponents.DotNetBar.Bar: a control holding items
' that hold sub-items, each with a name, a text and a tooltip.
Namespace DevComponents.DotNetBar

    Public Class BaseItem
        Public Property Name As String = String.Empty
        Public Property Text As String = String.Empty
        Public Property Tooltip As String = String.Empty
        Public ReadOnly Property SubItems As New List(Of BaseItem)

        Public Property TooltipText As String
            Get
                Return Tooltip
            End Get
            Set(ByVal value As String)
                Tooltip = value
            End Set
        End Property
    End Class

    Public Class Bar
        Inherits Control
        Public ReadOnly Property Items As New List(Of BaseItem)
    End Class

End Namespace
