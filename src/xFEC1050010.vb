' Defines a ribbon form, derived from eBookGeneralRibbonForm, that holds a ribbon button inside a
' page and page group, a layout control with its root group, two empty spacers and a long run of
' layout items. It also holds nine text editors, one combo box, an image collection and a single
' data row field. The constructor runs InitializeComponent before anything else, so these fields
' are filled in before the form can be shown. Dispose releases the shared components container
' first and then always passes control to the base form, whether or not that release succeeds.
Imports LORVAVEX.MINETRA.Satelites.CFDs.DynamicInterface.FrameWork.Utils
Imports eFacturasCore = eFacturasCore

Imports CFDLib = CFDLib
Imports eFacturasCore.Utils.Buscador.Providers
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Models

Imports LORVAVEX.DLLs.Presentation.WinForms
Imports LORVAVEX.DLLs.Presentation.Printing
Imports LORVAVEX.MINETRA.DLLs.Logic
Imports LORVAVEX.DLLs.Logic.Helpers
Imports LORVAVEX.DLLs.Presentation.WinForms.Grid


Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraWizard.ViewInfo
Imports DevExpress.XtraEditors.ViewInfo

Imports eFacturasCore.ADD.CFDI
Imports eFacturasCore.ADD.NOMINA
Imports eFacturasCore.Utils.Filters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC1050010
    Inherits Global.LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose runs even if disposing the container throws,
        ' so the base form still frees its own window and resources instead of leaving them alive.
        Try
            ' disposing is False when the runtime finalizer calls this, and other managed objects
            ' may already be finalized then, so the container is touched only on an explicit
            ' Dispose call. The Nothing check covers a form whose container was never assigned,
            ' which would otherwise raise a NullReferenceException during cleanup.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it, so each
                ' component needs only this one call.
                components.Dispose()
            End If
        Finally
            ' The base call comes last, so this class finishes its own cleanup while the base form
            ' is still intact; moving it earlier would tear down the form before the container is
            ' released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In DevExpress, a bar item shows on a ribbon only through a link placed in a page group, so
    ''' this button, RibbonPage1 and RibbonPageGroup1 form a chain of page, then group, then item.
    ''' Removing any one of them hides the button.
    ''' </summary>
    Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' The layout control sizes and positions the editors it hosts. Each hosted editor is wrapped
    ''' in a layout item that carries its caption, and all items hang under the root group declared
    ''' next.
    ''' </summary>
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items hold no control and only take up room in the layout, pushing the editors
    ''' toward one side when the form is resized.
    ''' </summary>
    Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Images in this collection are addressed by index, so reordering or removing an image changes
    ''' which picture any index-based reference shows.
    ''' </summary>
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' The layout item fields are only references, and their numeric suffixes have no effect on
    ''' behavior. Placement comes from each item's position in the layout tree, not from its name or
    ''' from the order of these declarations.
    ''' </summary>
    Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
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
    Private LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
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
    Private LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem111 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem112 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem113 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem114 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem115 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem116 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem117 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem118 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem119 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem120 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem121 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem122 As DevExpress.XtraLayout.LayoutControlItem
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
    Private LayoutControlItem165 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem166 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem167 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The text editors are declared between layout items. Declaration order does not decide which
    ''' item hosts which editor; that link comes from each item's Control property.
    ''' </summary>
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Hiding a layout item also hides its hosted editor and lets the layout close the gap. Setting
    ''' Visible on the editor alone can leave an empty caption behind.
    ''' </summary>
    Private LayoutControlItem168 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem169 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' TextEdit3 to TextEdit5 are declared together ahead of the layout items 170 to 173. Nothing
    ''' in these declarations ties any of these editors to a particular item.
    ''' </summary>
    Private TextEdit3 As DevExpress.XtraEditors.TextEdit
    Private TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private TextEdit5 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem170 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem171 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem172 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem173 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TextEdit exposes its value through both Text and EditValue; EditValue can be Nothing when
    ''' the editor is empty, so code that reads it must handle that case.
    ''' </summary>
    Private TextEdit6 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem174 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit7 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem175 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit8 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem176 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit9 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A ComboBoxEdit keeps its choices in Properties.Items, and its current value is read through
    ''' EditValue or Text like the text editors.
    ''' </summary>
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit


    ''' <summary>
    ''' A class-level Dim is Private. The field starts as Nothing and is not assigned anywhere in
    ''' this class, so any code that reads its columns must check for Nothing first.
    ''' </summary>
    Dim currentRow As DataRow

    ''' <summary>
    ''' InitializeComponent must run first, because until it does, every control field above is
    ''' Nothing and any access to one would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
