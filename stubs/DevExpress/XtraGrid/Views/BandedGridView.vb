' Stand-in for the DevExpress WinForms suite (XtraGrid banded views), written from the program's callers.
' Bands only group the columns' captions; the columns show side by side like a GridView's.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property OwnerBand As GridBand
    End Class

    Public Class GridBand
        Inherits System.ComponentModel.Component
        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property VisibleIndex As Integer
        Public ReadOnly Property Columns As GridBandColumnCollection
    End Class

    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)
        Private ReadOnly _band As GridBand
        Public Sub New(band As GridBand)
            _band = band
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            item.OwnerBand = _band
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)
        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub
    End Class

    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView
        ''' <summary>
        ''' Bands and their captions, widths and order are only stored. Unlike DevExpress, no band
        ''' header row is drawn above the columns.
        ''' </summary>
        Public ReadOnly Property Bands As New GridBandCollection()
    End Class

End Namespace
