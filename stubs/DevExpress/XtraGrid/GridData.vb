' Stand-in for the DevExpress WinForms suite (DevExpress.Data types only the grid uses), written from the program's callers.
Imports System.ComponentModel

Namespace DevExpress.Data

    ''' <summary>A grid view's selection changed (rows selected or cleared).</summary>
    Public Class SelectionChangedEventArgs
        Inherits EventArgs

        Public Sub New()
            Me.New(CollectionChangeAction.Refresh, Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Public Sub New(action As CollectionChangeAction, controllerRow As Integer)
            Me.Action = action : Me.ControllerRow = controllerRow
        End Sub

        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

End Namespace
