' Declares the controls of a DevExpress ribbon form: a ribbon page, a page group and a bar button,
' a layout control with a layout group, empty-space items and a large set of layout items, an
' image collection, a text editor and a combo box editor. The constructor runs
' InitializeComponent, which under the Windows Forms designer pattern creates these objects, so
' every control field stays Nothing until it has run. A DataRow field sits beside the controls to
' hold a record reference. Dispose frees the components container only on explicit disposal and
' then always passes control to the inherited form's cleanup.
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports LORVAVEX.MINETRA.WinForms.Libraries
Imports LORVAVEX.MINETRA.Core.Libraries
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC1090010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' All control fields here are declared Private without WithEvents, so no method can attach to
    ''' their events with a Handles clause; any event wiring for them has to use AddHandler. Adding
    ''' WithEvents would change that, but it also turns each field into a property, which the
    ''' designer regenerates on its next save.
    ''' </summary>
    Private BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' As a DevExpress ribbon page, it only appears once it is added to the form's ribbon control,
    ''' and it shows its commands through page groups such as the one below.
    ''' </summary>
    Private RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' A ribbon page group shows links to bar items rather than the items themselves. A button like
    ''' BarButtonItem7 only appears on the ribbon when this group holds a link to it, and the same
    ''' item can be linked from several groups.
    ''' </summary>
    Private RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' In DevExpress layout, a LayoutControl owns the real editor controls and positions them
    ''' through layout items. Resizing or moving an editor is normally done through its layout item
    ''' rather than through the editor's own Location or Size, because the layout control
    ''' recalculates those bounds.
    ''' </summary>
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' A layout control group holds layout items and arranges them. Removing an item from this
    ''' group hides its editor in the layout even if the editor field is still set.
    ''' </summary>
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty-space items take up room in the layout without holding a control. They keep the
    ''' editors in place when the form is resized, so deleting one shifts the items around it into
    ''' the freed area.
    ''' </summary>
    Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' An ImageCollection holds images that are looked up by index or name. If a bar item or editor
    ''' refers to it by index, inserting or removing an image moves every later index and can show
    ''' the wrong icon.
    ''' </summary>
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' Each LayoutControlItem wraps one control inside the layout control and draws its caption.
    ''' The numeric suffixes are just names and do not follow the on-screen order, so position is
    ''' set by the layout and not by the order of these declarations.
    ''' </summary>
    Private LayoutControlItem116 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem119 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem118 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem117 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem121 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem122 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem111 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem112 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem113 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem114 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem115 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem93 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem94 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem95 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem96 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem97 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem98 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem100 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem101 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem102 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem103 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem104 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem106 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem107 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem108 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem109 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem276 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem277 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem278 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem120 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem123 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem124 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem125 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem126 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem128 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem129 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem130 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem131 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem132 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem133 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem134 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem135 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem136 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem137 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem138 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem139 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem140 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem141 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem142 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem143 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem144 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem145 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem146 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem147 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem148 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem149 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem150 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem151 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem152 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem153 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem154 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem155 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem156 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem157 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem158 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem159 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem160 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem161 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem162 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem163 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem164 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A single-line DevExpress text editor; in code, its EditValue holds the typed value as an
    ''' object, while Text always returns a string, empty when no value has been entered.
    ''' </summary>
    Private CODIGOTEXTEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Another layout item, declared between the two editors and not grouped with the other layout
    ''' items above; its place in this list has no effect on where it shows on screen.
    ''' </summary>
    Private LayoutControlItem279 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A DevExpress ComboBoxEdit keeps its choices in Properties.Items. With the default settings
    ''' the user may also type text that is not one of the items, so code that reads it should not
    ''' assume the value is always one of the listed entries.
    ''' </summary>
    Private NOCOMPROBANTE As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Starts as Nothing. A DataRow stays linked to the DataTable it came from, so reading through
    ''' this field gives that row's current values in the table, and RowState shows whether it was
    ''' added, changed or deleted since the last AcceptChanges.
    ''' </summary>
    Private registroActual As DataRow

    ''' <summary>
    ''' InitializeComponent has to be the first statement, because the control fields above hold
    ''' Nothing until it has run and any code placed before it that touches a control would throw a
    ''' NullReferenceException. Further setup belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The DebuggerNonUserCode attribute above makes the debugger step over this method. The
        ' Try/Finally makes sure the base Dispose still runs when disposing the container throws,
        ' so the form's window handle and child controls are still released.
        Try
            ' disposing is True only when Dispose is called from code, for example by closing the
            ' form or by a Using block, and not from the finalizer. The components check is needed
            ' because the container is Nothing unless a component was added to it, and calling
            ' Dispose on Nothing would throw.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it, which is how
                ' non-visual parts that have no parent control get cleaned up.
                components.Dispose()
            End If
        Finally
            ' Always passes the same flag up the chain, so the inherited ribbon form and, through
            ' it, the Windows Forms Form release their own resources, including the child controls
            ' on the form, whether or not the container above existed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
