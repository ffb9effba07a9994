' Declares the controls and form state of a DevExpress ribbon form built on
' eBookGeneralRibbonForm: a ribbon page with one button, a LayoutControl that arranges date, text,
' spin, combo and button editors, and a grid whose view carries fifteen columns plus repository
' editors. The class is marked DesignerGenerated and is partial, and its constructor calls
' InitializeComponent, so the control fields are expected to be created and placed there rather
' than by hand. Beside the controls, it keeps configuration, payment, currency and operation
' state. Of those, only the two general-configuration objects are created when the form is built,
' and the text field starts empty. Dispose releases the components container before the base form
' disposes itself.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraLayout
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls
Imports LORVAVEX.MINETRA.Core.FoundationObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.FacturasElectronicas
Imports LORVAVEX.MINETRA.CoreFoundation.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Ribbon pieces for the form: one bar button inside one page group on one ribbon page, hosted
    ''' by the ribbon that the base form supplies.
    ''' </summary>
    Private BarButtonItem1 As BarButtonItem
    Private RibbonPage1 As RibbonPage
    Private RibbonPageGroup1 As RibbonPageGroup
    ''' <summary>
    ''' LayoutControl1 positions every editor on the form, and LayoutControlGroup1 is its root
    ''' group. Each control is placed through a LayoutControlItem, so moving or hiding a field in
    ''' the layout means changing its item, not the editor itself.
    ''' </summary>
    Private LayoutControl1 As LayoutControl
    Private LayoutControlGroup1 As LayoutControlGroup
    ''' <summary>
    ''' The long numbered run of LayoutControlItem fields are layout cells. Their numbers only
    ''' reflect the order in which they were added, and do not say which editor each one wraps.
    ''' </summary>
    Private LayoutControlItem1 As LayoutControlItem
    ''' <summary>
    ''' Image collection for the form, of the kind DevExpress bars and editors use to take icons by
    ''' index.
    ''' </summary>
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private LayoutControlItem2 As LayoutControlItem
    Private LayoutControlItem3 As LayoutControlItem
    Private LayoutControlItem4 As LayoutControlItem
    Private LayoutControlItem5 As LayoutControlItem
    Private LayoutControlItem6 As LayoutControlItem
    Private LayoutControlItem7 As LayoutControlItem
    Private LayoutControlItem8 As LayoutControlItem
    Private LayoutControlItem9 As LayoutControlItem
    Private LayoutControlItem10 As LayoutControlItem
    Private LayoutControlItem11 As LayoutControlItem
    Private LayoutControlItem12 As LayoutControlItem
    Private LayoutControlItem13 As LayoutControlItem
    Private LayoutControlItem14 As LayoutControlItem
    Private LayoutControlItem15 As LayoutControlItem
    Private LayoutControlItem16 As LayoutControlItem
    Private LayoutControlItem17 As LayoutControlItem
    Private LayoutControlItem18 As LayoutControlItem
    Private LayoutControlItem19 As LayoutControlItem
    Private LayoutControlItem20 As LayoutControlItem
    Private LayoutControlItem21 As LayoutControlItem
    Private LayoutControlItem22 As LayoutControlItem
    Private LayoutControlItem23 As LayoutControlItem
    Private LayoutControlItem24 As LayoutControlItem
    Private LayoutControlItem25 As LayoutControlItem
    Private LayoutControlItem26 As LayoutControlItem
    Private LayoutControlItem27 As LayoutControlItem
    Private LayoutControlItem28 As LayoutControlItem
    Private LayoutControlItem29 As LayoutControlItem
    Private LayoutControlItem30 As LayoutControlItem
    Private LayoutControlItem31 As LayoutControlItem
    Private LayoutControlItem32 As LayoutControlItem
    Private LayoutControlItem33 As LayoutControlItem
    Private LayoutControlItem34 As LayoutControlItem
    Private LayoutControlItem35 As LayoutControlItem
    Private LayoutControlItem36 As LayoutControlItem
    Private LayoutControlItem37 As LayoutControlItem
    Private LayoutControlItem38 As LayoutControlItem
    Private LayoutControlItem39 As LayoutControlItem
    Private LayoutControlItem40 As LayoutControlItem
    Private LayoutControlItem41 As LayoutControlItem
    Private LayoutControlItem42 As LayoutControlItem
    Private LayoutControlItem43 As LayoutControlItem
    Private LayoutControlItem44 As LayoutControlItem
    Private LayoutControlItem45 As LayoutControlItem
    Private LayoutControlItem46 As LayoutControlItem
    Private LayoutControlItem47 As LayoutControlItem
    Private LayoutControlItem48 As LayoutControlItem
    Private LayoutControlItem49 As LayoutControlItem
    Private LayoutControlItem50 As LayoutControlItem
    Private LayoutControlItem51 As LayoutControlItem
    Private LayoutControlItem52 As LayoutControlItem
    Private LayoutControlItem53 As LayoutControlItem
    Private LayoutControlItem54 As LayoutControlItem
    Private LayoutControlItem55 As LayoutControlItem
    Private LayoutControlItem56 As LayoutControlItem
    Private LayoutControlItem57 As LayoutControlItem
    Private LayoutControlItem58 As LayoutControlItem
    Private LayoutControlItem59 As LayoutControlItem
    Private LayoutControlItem60 As LayoutControlItem
    Private LayoutControlItem61 As LayoutControlItem
    Private LayoutControlItem62 As LayoutControlItem
    Private LayoutControlItem63 As LayoutControlItem
    Private LayoutControlItem64 As LayoutControlItem
    Private LayoutControlItem65 As LayoutControlItem
    Private LayoutControlItem66 As LayoutControlItem
    Private LayoutControlItem67 As LayoutControlItem
    Private LayoutControlItem68 As LayoutControlItem
    Private LayoutControlItem69 As LayoutControlItem
    Private LayoutControlItem70 As LayoutControlItem
    Private LayoutControlItem71 As LayoutControlItem
    Private LayoutControlItem72 As LayoutControlItem
    Private LayoutControlItem73 As LayoutControlItem
    Private LayoutControlItem74 As LayoutControlItem
    Private LayoutControlItem75 As LayoutControlItem
    Private LayoutControlItem76 As LayoutControlItem
    Private LayoutControlItem77 As LayoutControlItem
    Private LayoutControlItem78 As LayoutControlItem
    Private LayoutControlItem79 As LayoutControlItem
    Private LayoutControlItem80 As LayoutControlItem
    Private LayoutControlItem81 As LayoutControlItem
    Private LayoutControlItem82 As LayoutControlItem
    Private LayoutControlItem83 As LayoutControlItem
    Private LayoutControlItem84 As LayoutControlItem
    Private LayoutControlItem85 As LayoutControlItem
    Private LayoutControlItem86 As LayoutControlItem
    Private LayoutControlItem87 As LayoutControlItem
    Private LayoutControlItem88 As LayoutControlItem
    Private LayoutControlItem89 As LayoutControlItem
    Private LayoutControlItem90 As LayoutControlItem
    Private LayoutControlItem91 As LayoutControlItem
    Private LayoutControlItem92 As LayoutControlItem
    Private LayoutControlItem93 As LayoutControlItem
    Private LayoutControlItem94 As LayoutControlItem
    Private LayoutControlItem95 As LayoutControlItem
    Private LayoutControlItem96 As LayoutControlItem
    Private LayoutControlItem97 As LayoutControlItem
    Private LayoutControlItem98 As LayoutControlItem
    Private LayoutControlItem99 As LayoutControlItem
    Private LayoutControlItem100 As LayoutControlItem
    Private LayoutControlItem101 As LayoutControlItem
    Private LayoutControlItem102 As LayoutControlItem
    Private LayoutControlItem103 As LayoutControlItem
    Private LayoutControlItem104 As LayoutControlItem
    Private LayoutControlItem105 As LayoutControlItem
    Private LayoutControlItem106 As LayoutControlItem
    Private LayoutControlItem107 As LayoutControlItem
    Private LayoutControlItem108 As LayoutControlItem
    Private LayoutControlItem109 As LayoutControlItem
    Private LayoutControlItem110 As LayoutControlItem
    Private LayoutControlItem111 As LayoutControlItem
    Private LayoutControlItem112 As LayoutControlItem
    Private LayoutControlItem113 As LayoutControlItem
    Private LayoutControlItem114 As LayoutControlItem
    Private LayoutControlItem115 As LayoutControlItem
    Private LayoutControlItem116 As LayoutControlItem
    Private LayoutControlItem117 As LayoutControlItem
    Private LayoutControlItem118 As LayoutControlItem
    Private LayoutControlItem119 As LayoutControlItem
    Private LayoutControlItem120 As LayoutControlItem
    Private LayoutControlItem121 As LayoutControlItem
    Private LayoutControlItem122 As LayoutControlItem
    Private LayoutControlItem123 As LayoutControlItem
    Private LayoutControlItem124 As LayoutControlItem
    Private LayoutControlItem125 As LayoutControlItem
    Private LayoutControlItem126 As LayoutControlItem
    Private LayoutControlItem127 As LayoutControlItem
    Private LayoutControlItem128 As LayoutControlItem
    Private LayoutControlItem129 As LayoutControlItem
    Private LayoutControlItem130 As LayoutControlItem
    Private LayoutControlItem131 As LayoutControlItem
    Private LayoutControlItem132 As LayoutControlItem
    Private LayoutControlItem133 As LayoutControlItem
    Private LayoutControlItem134 As LayoutControlItem
    Private LayoutControlItem135 As LayoutControlItem
    Private LayoutControlItem136 As LayoutControlItem
    Private LayoutControlItem137 As LayoutControlItem
    Private LayoutControlItem138 As LayoutControlItem
    Private LayoutControlItem139 As LayoutControlItem
    Private LayoutControlItem140 As LayoutControlItem
    Private LayoutControlItem141 As LayoutControlItem
    Private LayoutControlItem142 As LayoutControlItem
    Private LayoutControlItem143 As LayoutControlItem
    Private LayoutControlItem144 As LayoutControlItem
    Private LayoutControlItem145 As LayoutControlItem
    Private LayoutControlItem146 As LayoutControlItem
    Private LayoutControlItem147 As LayoutControlItem
    Private LayoutControlItem148 As LayoutControlItem
    Private LayoutControlItem149 As LayoutControlItem
    Private LayoutControlItem150 As LayoutControlItem
    Private LayoutControlItem151 As LayoutControlItem
    Private LayoutControlItem152 As LayoutControlItem
    Private LayoutControlItem153 As LayoutControlItem
    Private LayoutControlItem154 As LayoutControlItem
    Private LayoutControlItem155 As LayoutControlItem
    Private LayoutControlItem156 As LayoutControlItem
    Private LayoutControlItem157 As LayoutControlItem
    Private LayoutControlItem158 As LayoutControlItem
    Private LayoutControlItem159 As LayoutControlItem
    Private LayoutControlItem160 As LayoutControlItem
    Private LayoutControlItem161 As LayoutControlItem
    Private LayoutControlItem162 As LayoutControlItem
    Private LayoutControlItem163 As LayoutControlItem
    Private LayoutControlItem164 As LayoutControlItem
    Private LayoutControlItem165 As LayoutControlItem
    Private LayoutControlItem166 As LayoutControlItem
    Private LayoutControlItem167 As LayoutControlItem
    ''' <summary>
    ''' Header-style editors: a date picker and plain text boxes. Their values live only in the
    ''' controls, so any code that saves the form has to read them back from here.
    ''' </summary>
    Private DateEdit1 As DevExpress.XtraEditors.DateEdit
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private TextEdit3 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Items 168 to 178 are declared between the editors they most likely hold, but only the layout
    ''' setup ties each item to its control.
    ''' </summary>
    Private LayoutControlItem168 As LayoutControlItem
    Private LayoutControlItem169 As LayoutControlItem
    Private LayoutControlItem170 As LayoutControlItem
    Private TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem171 As LayoutControlItem
    Private TextEdit5 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem172 As LayoutControlItem
    Private TextEdit6 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem173 As LayoutControlItem
    Private TextEdit7 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem174 As LayoutControlItem
    Private LayoutControlItem175 As LayoutControlItem
    Private TextEdit8 As DevExpress.XtraEditors.TextEdit
    Private TextEdit9 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem176 As LayoutControlItem
    Private LayoutControlItem177 As LayoutControlItem
    Private TextEdit10 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem178 As LayoutControlItem
    ''' <summary>
    ''' ComboBoxEdit1 offers a fixed list of choices. EmptySpaceItem1 is a layout filler that keeps
    ''' neighbouring items from stretching to fill the row.
    ''' </summary>
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private EmptySpaceItem1 As EmptySpaceItem
    ''' <summary>
    ''' GridControl1 shows rows through GridView1. GridColumn1 to GridColumn15 belong to that view,
    ''' and LayoutControlItem179 places the grid in the layout.
    ''' </summary>
    Private GridControl1 As DevExpress.XtraGrid.GridControl
    Private GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private LayoutControlItem179 As LayoutControlItem
    Private GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' In-place editors kept in the grid's repository. A DevExpress repository item can be shared
    ''' by several columns, so changing a mask or format here affects every column that uses it.
    ''' </summary>
    Private RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private RepositoryItemTextEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' TextEdit11 and the second empty-space filler sit in the same layout area. The filler only
    ''' takes up room and holds no data.
    ''' </summary>
    Private TextEdit11 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem180 As LayoutControlItem
    Private EmptySpaceItem2 As EmptySpaceItem
    ''' <summary>
    ''' SpinEdit1 takes a numeric value with up and down buttons, which keeps entry numeric instead
    ''' of free text.
    ''' </summary>
    Private SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Private LayoutControlItem181 As LayoutControlItem
    Private TextEdit12 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem182 As LayoutControlItem
    ''' <summary>
    ''' ButtonEdit controls pair a text box with embedded buttons. Any action a button starts is
    ''' wired through the ButtonClick handlers, not through the text value.
    ''' </summary>
    Private ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem183 As LayoutControlItem
    Private ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem184 As LayoutControlItem
    ''' <summary>
    ''' Lookup editors used inside grid cells show a display text while storing a key value.
    ''' GridColumn11, declared between them, is the column most likely to use one, but the binding
    ''' is made where the columns are configured.
    ''' </summary>
    Private RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem185 As LayoutControlItem
    Private ButtonEdit4 As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem186 As LayoutControlItem
    Private TextEdit13 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem187 As LayoutControlItem
    ''' <summary>
    ''' Columns 12 to 15 were added to GridView1 after the first eleven, and SpinEdit2 and SpinEdit3
    ''' are further numeric inputs placed by items 188 and 189.
    ''' </summary>
    Private GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Private SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Private SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Private LayoutControlItem188 As LayoutControlItem
    Private LayoutControlItem189 As LayoutControlItem

    ''' <summary>
    ''' Both general-configuration objects are created by field initializers. These run after the
    ''' base constructor and before the body of Sub New, so they already exist when
    ''' InitializeComponent runs. The type names are fully qualified because both the Sinf and
    ''' Facturak EntityObjects namespaces are imported, and each one holds a CLS_GeneralConfigInfo,
    ''' so the short name would be ambiguous.
    ''' </summary>
    Public gGeneralConfig As New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    Public GeneraConfigBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
    ''' <summary>
    ''' Class-level Dim fields are Private. mDataTable stays Nothing until something assigns it, so
    ''' readers must check it first.
    ''' </summary>
    Dim mDataTable As DataTable
    ''' <summary>
    ''' mTexto starts as an empty string while mValor starts as Nothing. An Is Nothing test tells
    ''' the two apart, but String.IsNullOrEmpty treats both alike.
    ''' </summary>
    Private mTexto As String = String.Empty
    ''' <summary>
    ''' Payment-reception object for the form. It has no initializer, so it is Nothing until
    ''' assigned.
    ''' </summary>
    Dim mRecepcionPagos As CLS_RecepcionPagos
    Private mValor As String = Nothing
    ''' <summary>
    ''' Sinf configuration, qualified for the same reason as gGeneralConfig: the Sinf and Facturak
    ''' imports both provide a CLS_GeneralConfigInfo. It is not created here, so it stays Nothing
    ''' until loaded.
    ''' </summary>
    Dim mConfigSinf As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Public and not initialized, so a caller or later code has to supply the list before anything
    ''' iterates it. Iterating it while it is Nothing throws.
    ''' </summary>
    Public OperacionListPropina As List(Of CLS_OperacionInfo)

    ''' <summary>
    ''' mPagoActual holds a single payment, and mMonedas holds the currency list. Neither is created
    ''' here, so both are Nothing until assigned.
    ''' </summary>
    Private mPagoActual As EntityObjects.Complementos.CLS_Pago
    Private mMonedas As List(Of EntityObjects.CLS_CFDIMonedaInfo)

    ''' <summary>
    ''' Sub New only runs the designer setup. Any work that depends on configuration or data has to
    ''' happen after construction, because neither is loaded here.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose always runs, even if disposing the component
        ' container throws, so the form's own handles are still released.
        Try
            ' Managed components are released only when disposing is True, which is an explicit
            ' Dispose call. On a finalizer pass they are left alone. The Nothing check covers a
            ' form that never created its container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form's Dispose is called last, after this class has released its own
            ' components, and it receives the same disposing flag.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
