' Defines a ribbon-style Windows Forms window, derived from eBookGeneralRibbonForm, whose content
' is a DevExpress LayoutControl holding text editors, a date editor and a combo box, plus a ribbon
' page that carries one button item. The Partial declaration lets other declarations of the same
' class add members, and the DesignerGenerated attribute marks the class for the Windows Forms
' designer. Construction runs the base form's constructor and then InitializeComponent. Every
' control field starts as Nothing, so any code that touches one must run only after it has been
' assigned. The _row field holds a DataRow that the class's members share, and the Dispose
' override releases the components container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC1030010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Button item shown on the ribbon. It is a plain Private field, not WithEvents, so a click
    ''' handler for it must be attached with AddHandler rather than with a Handles clause.
    ''' </summary>
    Private bbiSalvarEnServidor As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarButtonItem is shown on a ribbon through links placed in a RibbonPageGroup, which in
    ''' turn sits on a RibbonPage, so this page and the group below together form the path to the
    ''' button.
    ''' </summary>
    Private RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Container that arranges the editors below. It sizes and positions each hosted control
    ''' through its layout items rather than through the controls' own Location and Size, so
    ''' changing those properties on a hosted editor has no lasting effect on where it appears.
    ''' </summary>
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Root group of LayoutControl1. Layout items and empty space items take part in the
    ''' arrangement only when they are nested under a group like this one.
    ''' </summary>
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each LayoutControlItem wraps one hosted control and supplies its caption and its cell in the
    ''' layout. The numeric suffixes are not in declaration order, so a field's number tells nothing
    ''' about its position on screen or about which editor it hosts.
    ''' </summary>
    Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items take up layout cells without hosting a control and pad the arrangement
    ''' around the real items.
    ''' </summary>
    Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Holds images by index. Items that point into it by index depend on the order of its entries,
    ''' so reordering or removing an entry changes which image those items show.
    ''' </summary>
    Private imageCollection As DevExpress.Utils.ImageCollection
    Private LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem114 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem115 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem116 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem117 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem118 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem119 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem100 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem98 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem97 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem96 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem95 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem94 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem93 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem120 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem121 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem122 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem123 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem124 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem125 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem131 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem129 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem130 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem128 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem126 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem165 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem164 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem163 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem162 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem161 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem160 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem159 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem158 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem157 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem156 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem142 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem141 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem140 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem139 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem138 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem137 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem136 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem135 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem134 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem133 As DevExpress.XtraLayout.LayoutControlItem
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
    Private LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem101 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem102 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem103 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem104 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem106 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem107 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem108 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem109 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem111 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem112 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem113 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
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
    Private LayoutControlItem166 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem167 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem168 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem169 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem170 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem171 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem172 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem173 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem174 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem175 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem176 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem177 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem178 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem179 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem180 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem181 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Text editor. Its EditValue can be Nothing or DBNull when the editor is empty, so code that
    ''' copies it into a DataRow or a String should handle both cases rather than call ToString
    ''' directly.
    ''' </summary>
    Private txtNombreComercial As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Date editor. When it is cleared, its EditValue is Nothing rather than a DateTime, so convert
    ''' the value only after checking for Nothing.
    ''' </summary>
    Private deFechaEmision As DevExpress.XtraEditors.DateEdit
    Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The numbered editors TextEdit2 through TextEdit13 carry no name that links them to a layout
    ''' item. The matching LayoutControlItem is whichever one has its Control property set to the
    ''' editor.
    ''' </summary>
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Text editor kept next to txtNombreComercial. Like the other TextEdit fields, it is Private,
    ''' so only members of this class can read or set its value.
    ''' </summary>
    Private txtRazonSocial As DevExpress.XtraEditors.TextEdit
    Private TextEdit6 As DevExpress.XtraEditors.TextEdit
    Private TextEdit7 As DevExpress.XtraEditors.TextEdit
    Private TextEdit8 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit9 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit10 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit11 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit12 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit13 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Text editor whose value is read the same way as the other TextEdit fields, through Text or a
    ''' checked EditValue.
    ''' </summary>
    Private txtRazonSocialTomador As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Private txtSeguridad As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem132 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Combo box editor. Its Properties.Items list holds the choices, and SelectedIndex is -1 when
    ''' nothing is selected or when the current text matches none of the items.
    ''' </summary>
    Private cboEstado As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Data row shared by the form's members. It stays Nothing until assigned, so a member that
    ''' reads its columns must either handle Nothing or run only after assignment. DataRow is a
    ''' reference type, so edits made through this field change the same row object that the caller
    ''' holds.
    ''' </summary>
    Private _row As DataRow

    Public Sub New()
        ' In Visual Basic the MyBase.New call must be the first statement of a constructor, so the
        ' base ribbon form is fully set up before InitializeComponent runs and can rely on it.
        MyBase.New()

        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the container throws, so
        ' the base form still gets the chance to release its own resources.
        Try
            ' Managed components are released only when disposing is True, which means an explicit
            ' Dispose call. A False value means the call came from a finalizer, where other
            ' managed objects may already be finalized and must not be touched. The Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes every component that was added to it, for
                ' example imageCollection if it was constructed with this container.
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on, so the base ribbon form makes the same choice between
            ' releasing managed objects and skipping them.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
