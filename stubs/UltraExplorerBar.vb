' Stand-in for the third-party navigation control Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
' (and the keyed base object of Infragistics.Shared): a control holding keyed groups with a text.
Namespace Infragistics.Shared
    Public Class KeyedSubObjectBase
        Public Property Key As String = String.Empty
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Class GroupSettings
        Public Property NavigationPaneCollapsedGroupAreaText As String = String.Empty
    End Class

    Public Class UltraExplorerBarGroup
        Inherits Infragistics.Shared.KeyedSubObjectBase
        Public Property Text As String = String.Empty
        Public ReadOnly Property Settings As New GroupSettings
    End Class

    Public Class GroupsCollection
        Inherits List(Of UltraExplorerBarGroup)

        ''' <summary>The groups as an array of objects.</summary>
        Public ReadOnly Property All As Object()
            Get
                Return ToArray()
            End Get
        End Property
    End Class

    Public Class UltraExplorerBar
        Inherits Control
        Public ReadOnly Property Groups As New GroupsCollection
    End Class

End Namespace
