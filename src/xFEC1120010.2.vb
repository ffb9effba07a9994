' Declares, as WithEvents fields of a partial ribbon form, the controls the form shows: layout
' items that place each editor, text, date, combo, spin and button editors for one record's
' settings, and a grid with its view, columns and in-cell editors. The fields are Friend, so code
' anywhere in the same assembly can read or replace them. Because each field is WithEvents,
' assigning a new control to it moves any Handles-bound handler from the old control to the new
' one, and a field left Nothing raises nothing. Each editor must be assigned before its handlers
' can fire.
Imports LORVAVEX.MINETRA.Comun.Base
Imports LORVAVEX.Minetra.ReportModel
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BLL
Imports LORVAVEX.MINETRA.Satelites.Facturak.XMLing
Imports DevExpress.Export.xlsx

Partial Public Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' These numbered items carry no tie in their names to the editor each one holds, so check an
    ''' item's Control before moving or reusing it.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Most named editors below pair with an lci item of the same suffix; the pairing is only by
    ''' name, and the item's Control property decides which editor it lays out.
    ''' </summary>
    Friend WithEvents dteFechaInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCuenta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFechaInicio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNombre As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtImpuesto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciImpuesto As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtOrigen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciOrigen As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtPropio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPropio As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtSubCtaTransito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciSubCtaTransito As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' The lci item for txtCuenta sits here, apart from its editor, so search by suffix rather than
    ''' position when pairing the two.
    ''' </summary>
    Friend WithEvents lciCuenta As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtSubCtaIVA As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Both IVA subaccount editors share one prefix and differ only by the 340 suffix, so pick the
    ''' right field when reading either value.
    ''' </summary>
    Friend WithEvents txtSubCtaIva340 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciSubCtaIVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSubCtaIva340 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtSubCtaDescto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciSubCtaDescto As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents cmbIncCfd As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Despite its lci prefix this is an EmptySpaceItem, which holds no control, so it cannot be
    ''' the item that places cmbIncCfd.
    ''' </summary>
    Friend WithEvents lciCFD As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' The GridControl hosts gdvDisenio as its view; the columns and their editors belong to that
    ''' view, not to the control.
    ''' </summary>
    Friend WithEvents grdDisenio As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdvDisenio As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents lciDisenio As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Four of these columns have no repository editor of their own among these fields, and a
    ''' column whose ColumnEdit is unset uses the grid's default editor for its data type.
    ''' </summary>
    Friend WithEvents colCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrintNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUsar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArchivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrinter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVoboGte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCopias As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Repository items hold editor settings that the grid applies to cells in place; one item can
    ''' serve several columns, so changing one can affect every column that uses it.
    ''' </summary>
    Friend WithEvents rteCodigo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents rteDescripcion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents rteTipo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents rteArchivo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents rtePrinter As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents rteCopias As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    '--NODOS FE 3.3:
    Friend WithEvents tbeLeyPagos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciLeyPagos As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem takes up room in the layout but shows and holds no control.
    ''' </summary>
    Friend WithEvents eslLeyPagos As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SpinEdit keeps its Value as a Decimal, so read it with a conversion when an integer count
    ''' is needed.
    ''' </summary>
    Friend WithEvents spnDecimales As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lciDecimales As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents txtConfirmacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciConfirmacion As DevExpress.XtraLayout.LayoutControlItem


    '--LEYENDA FISCAL:
    Friend WithEvents tbeLeyendaFiscal As DevExpress.XtraEditors.ButtonEdit

End Class
