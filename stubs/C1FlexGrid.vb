' Stand-in for the third-party grid control C1.Win.C1FlexGrid.C1FlexGrid that the host shows its
' lists in: a control with named, captioned columns and an event raised after its data refreshed.
Imports System.ComponentModel

Namespace C1.Win.C1FlexGrid

    Public Class Column
        Public Property Name As String = String.Empty
        Public Property Caption As String = String.Empty
    End Class

    Public Class C1FlexGrid
        Inherits Control

        Public Event AfterDataRefresh As ListChangedEventHandler
        Public ReadOnly Property Cols As New List(Of Column)
    End Class

End Namespace
