' Adds seventy-seven DevExpress LayoutControlItem fields, LayoutItem01 through LayoutItem77, to
' the ribbon form class xFEC1030010, which inherits eBookGeneralRibbonForm. The class is declared
' Partial, so these fields join every other Partial declaration of xFEC1030010 into a single type
' at compile time, and any part of the class can use them by name. None of the fields is given a
' value here, so each one stays Nothing until it is assigned. Because they are declared
' WithEvents, methods of the class can subscribe to their events with Handles clauses instead of
' AddHandler calls.
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports DevExpress.XtraEditors
Imports LORVAVEX.Data.Extensions
Imports LORVAVEX.MINETRA.eBook.Presentacion
Imports LORVAVEX.MINETRA.eBook.Logica
Imports LORVAVEX.MINETRA.Infraestructura
Imports LORVAVEX.MINETRA.eBook.Negocio
Imports LORVAVEX.MINETRA.eBook.Presentacion.ReportesDX
Imports LORVAVEX.MINETRA.eBook.Common
Imports LORVAVEX.MINETRA.Satelites.eFacturas.Presentacion.WinForms
Imports LORVAVEX.MINETRA.Entidades
Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports LORVAVEX.MINETRA.Satelites.Dalvatix.eFacturasWinForms.Negocio

Namespace Global.LORVAVEX.MINETRA.Satelites.Dalvatix.eFacturasWinForms

Partial Public Class xFEC1030010
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' A LayoutControlItem places one control inside a DevExpress LayoutControl and holds that
    ''' control's caption and size settings. Friend scope lets any code in the same assembly read or
    ''' replace this field and each one below it, not only the form itself.
    ''' </summary>
    Friend WithEvents LayoutItem01 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem02 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem03 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem04 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem05 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem06 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem07 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem08 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem09 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The two-digit, zero-padded suffix keeps alphabetical order the same as numeric order, so
    ''' LayoutItem09 sorts before LayoutItem10. A hundredth item named LayoutItem100 would break
    ''' this, because it would sort between LayoutItem10 and LayoutItem11.
    ''' </summary>
    Friend WithEvents LayoutItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem36 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' If a WithEvents field is assigned a new item, every Handles-clause handler of the class is
    ''' detached from the old object and attached to the new one. The assignment does not dispose
    ''' the old item or take it out of the layout it belongs to.
    ''' </summary>
    Friend WithEvents LayoutItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem60 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem61 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem65 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem66 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem69 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem70 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem72 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem73 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem74 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem75 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem76 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Reading a property of any of these fields before it has been assigned raises a
    ''' NullReferenceException. Code that uses them must therefore run only after the items have
    ''' been created and stored in the fields.
    ''' </summary>
    Friend WithEvents LayoutItem77 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
