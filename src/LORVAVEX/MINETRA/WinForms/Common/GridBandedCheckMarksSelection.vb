Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid

Namespace Global.LORVAVEX.MINETRA.WinForms.Common

    ''' <summary>
    ''' Selección de renglones con casillas para vistas con bandas: la columna de las casillas va en
    ''' la primera banda.
    ''' </summary>
    Public Class GridBandedCheckMarksSelection
        Inherits GridCheckMarksSelection

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal view As BandedGridView)
            MyBase.New(view)
        End Sub

        Protected Overrides Function CreateCheckMarkColumn() As GridColumn
            Return New BandedGridColumn()
        End Function

        Protected Overrides Sub AddedColumn(ByVal Column As GridColumn)
            Dim view As BandedGridView = TryCast(Me.View, BandedGridView)
            If view IsNot Nothing AndAlso view.Bands.Count > 0 Then
                view.Bands(0).Columns.Insert(0, CType(Column, BandedGridColumn))
            End If
        End Sub

    End Class

End Namespace
