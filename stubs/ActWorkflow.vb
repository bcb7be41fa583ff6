' Stand-in for the workflow part of the CRM host program's SDK (namespaces Act.UI.Workflow...):
' the WPF dialogs and views whose texts the plug-in translates, and the workflow manager with its
' definitions. WPF does not run under Mono; these types only let the plug-in's code compile.
Imports System.ComponentModel

Namespace Act.UI.Workflow

    ''' <summary>One workflow the manager knows of.</summary>
    Public Class WorkflowDefinition
        Public Property ID As Guid = Guid.NewGuid()
        Public Property Name As String
        Public Property Description As String
    End Class

    ''' <summary>Holds the workflow definitions and the loader of the workflow designer.</summary>
    Public Class UIWorkflowManager
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public ReadOnly Property Definitions As New List(Of WorkflowDefinition)
        Public Property WorkflowDesignerLoader As Designer.WorkflowLoader
    End Class

End Namespace

Namespace Act.UI.Workflow.Designer
    ''' <summary>Loads workflows into the designer.</summary>
    Public Class WorkflowLoader
    End Class
End Namespace

Namespace Act.UI.Workflow.Design.Recurrence
    ''' <summary>The recurrence editor, with one view each for daily, weekly and monthly recurrence.</summary>
    Public Class RecurrenceManager
        Inherits UserControl
        Public Property Caption As String = String.Empty
        Public ReadOnly Property DailyView As New UserControl
        Public ReadOnly Property WeeklyView As New UserControl
        Public ReadOnly Property MonthlyView As New UserControl
    End Class
End Namespace

Namespace Act.UI.Workflow.Views
    Public Class PendingItemsControl
        Inherits System.Windows.Controls.ContentControl
    End Class

    Public Class RunWorkflowControl
        Inherits System.Windows.Controls.ContentControl
    End Class
End Namespace

Namespace Act.UI.Workflow.Dialogs
    Public Class ACTDelayActivityEditorDialog
        Inherits System.Windows.Window
    End Class

    Public Class ManageWorkflowsDialog
        Inherits System.Windows.Window
    End Class

    Public Class SendEmailActivityEditorDialog
        Inherits System.Windows.Window
    End Class

    Public Class ScheduleACTActivityEditorDialog
        Inherits System.Windows.Window
    End Class

    Public Class WorkflowEditorDialog
        Inherits System.Windows.Window
    End Class
End Namespace
