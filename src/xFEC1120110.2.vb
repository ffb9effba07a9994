' Declares, for one part of a partial ribbon form class, the controls the form uses: DevExpress
' layout items, single-value editors, a grid with its view and columns, and in-place text editors
' for grid cells. Every field is declared WithEvents, so methods of the class can bind to their
' events through Handles clauses. No field is assigned here, so each stays Nothing until other
' code of the class creates it. The Friend access lets any code in the same assembly read or
' replace these controls.
Imports MinetraPresentation
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore
Imports System.Drawing.Imaging
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLibLocal.CFDv40


Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Layout control items each host one control inside a DevExpress layout control and supply its
    ''' caption and position. If one is removed, its hosted editor drops out of the arranged layout.
    ''' </summary>
    Friend WithEvents dhp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dht As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dhz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents did As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents die As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dig As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dih As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dii As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dij As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The only date editor on the form. It is declared WithEvents like the rest, so reassigning
    ''' the field moves any Handles-bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents dik As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dil As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The name is in brackets because Dim is a Visual Basic keyword. Code that refers to the field
    ''' must keep the brackets.
    ''' </summary>
    Friend WithEvents [dim] As DevExpress.XtraEditors.TextEdit
    Friend WithEvents din As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dip As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents diq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents diu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents div As DevExpress.XtraEditors.TextEdit
    Friend WithEvents diw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents diy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents diz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dja As DevExpress.XtraEditors.TextEdit
    Friend WithEvents djb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents djc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents djd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents djf As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A combo box editor. Its items list is filled wherever the form is set up, not in this
    ''' declaration.
    ''' </summary>
    Friend WithEvents djg As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Empty space items only take up room in the layout and host no control.
    ''' </summary>
    Friend WithEvents djh As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The grid control shows its data through the view declared next.
    ''' </summary>
    Friend WithEvents dji As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The grid view owns the ten column fields below. Columns take effect only once added to this
    ''' view's Columns collection.
    ''' </summary>
    Friend WithEvents djj As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents djk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents djl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents djt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dju As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository text edits are editor settings that grid columns can use for in-place cell
    ''' editing. One item can serve several columns, so changing it affects every column that uses
    ''' it.
    ''' </summary>
    Friend WithEvents djv As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents djw As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents djx As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents djy As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents djz As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dka As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dkb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dkc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dkd As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A spin editor holds a numeric value that the user can step up or down.
    ''' </summary>
    Friend WithEvents dke As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dkf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dkg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dkh As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A button editor is a text box with buttons. Clicking a button raises the ButtonClick event,
    ''' which the WithEvents declaration lets the class handle.
    ''' </summary>
    Friend WithEvents dki As DevExpress.XtraEditors.ButtonEdit
#End Region

End Class
