' Stand-in for the DevExpress WinForms suite (ListBoxControl, CheckedListBoxControl, GridLookUpEdit), written from the program's callers.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>The common base of the list boxes: a ListBox with DataSource, DisplayMember and ValueMember.</summary>
    Public Class BaseListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub New()
            IntegralHeight = False
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public Property StyleController As Object
        Public Property HotTrackItems As Boolean
        Public Property HighlightedItemStyle As Integer

        ''' <summary>The value (ValueMember) of the item at index.</summary>
        Public Function GetItemValue(index As Integer) As Object
            If index < 0 OrElse index >= Items.Count Then Return Nothing
            Return FilterItemOnProperty(Items(index), ValueMember)
        End Function

        ''' <summary>The text (DisplayMember) of the item at index.</summary>
        Public Function GetDisplayItemValue(index As Integer) As Object
            If index < 0 OrElse index >= Items.Count Then Return Nothing
            Return GetItemText(Items(index))
        End Function

        Public Function GetItem(index As Integer) As Object
            Return If(index < 0 OrElse index >= Items.Count, Nothing, Items(index))
        End Function

        ''' <summary>A bound list starts on its first item.</summary>
        Protected Overrides Sub SetItemsCore(items As IList)
            MyBase.SetItemsCore(items)
            If Me.Items.Count > 0 AndAlso SelectedIndex < 0 Then SelectedIndex = 0
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list box.</summary>
    Public Class ListBoxControl
        Inherits BaseListBoxControl
    End Class

    ''' <summary>A list of check boxes: a CheckedListBox; ItemCheck tells the index and its new state.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            IntegralHeight = False
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public Property StyleController As Object

        Public Shadows Event ItemCheck As ItemCheckEventHandler
        Public Event ItemChecking As EventHandler

        Protected Overrides Sub OnItemCheck(ice As Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            RaiseEvent ItemCheck(Me, New Controls.ItemCheckEventArgs(ice.Index, ice.NewValue))
        End Sub

        Public Function GetItemValue(index As Integer) As Object
            If index < 0 OrElse index >= Items.Count Then Return Nothing
            Dim it As CheckedListBoxItem = TryCast(Items(index), CheckedListBoxItem)
            If it IsNot Nothing Then Return it.Value
            Return FilterItemOnProperty(Items(index), ValueMember)
        End Function

        Public Function GetDisplayItemValue(index As Integer) As Object
            If index < 0 OrElse index >= Items.Count Then Return Nothing
            Return GetItemText(Items(index))
        End Function

        ''' <summary>The checked items, each a CheckedListBoxItem (a plain value is wrapped in one).</summary>
        Public Shadows ReadOnly Property CheckedItems As List(Of CheckedListBoxItem)
            Get
                Return MyBase.CheckedItems.Cast(Of Object)().Select(Function(o) If(TryCast(o, CheckedListBoxItem), New CheckedListBoxItem(o))).ToList()
            End Get
        End Property

        Public Sub CheckAll()
            For i As Integer = 0 To Items.Count - 1
                SetItemChecked(i, True)
            Next
        End Sub

        Public Sub UnCheckAll()
            For i As Integer = 0 To Items.Count - 1
                SetItemChecked(i, False)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A lookup editor whose list is a grid view; shown as a ComboBox over the DataSource rows.</summary>
    Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(fProperties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

End Namespace

Namespace Global.DevExpress.XtraEditors.Repository

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        ''' <summary>The view the list is shown in (kept; the stand-in lists the DisplayMember).</summary>
        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public Property PopupFilterMode As PopupFilterMode
        Public Property ImmediatePopup As Boolean
        Public Property AutoComplete As Boolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "GridLookUpEdit"
            End Get
        End Property
    End Class

End Namespace
