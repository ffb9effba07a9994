' Declares the controls and form-level state of a DevExpress ribbon form derived from
' eBookGeneralRibbonForm, and gives it a constructor and a Dispose override. The fields fall into
' four groups: ribbon items, layout containers, editors placed on a two-page tab control, and
' configuration, database connection, licensing and Boolean status fields. Construction runs in a
' fixed order: InitializeComponent first, then blnExecuteIsActived is set to True, then the
' Activated handler is called directly, before the form is ever shown. Dispose releases the
' components container and then hands off to the base form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.MINETRA.eBook.EntidadLogica
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC670011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Ribbon part of the form: one bar button inside a ribbon page and page group. The two
    ''' ImageCollection fields hold images for controls, and DefaultLookAndFeel sets the default
    ''' skin used by DevExpress controls that do not override it.
    ''' </summary>
    Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private ImageCollection2 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' LayoutControl1 arranges editors under its root group, LayoutControlGroup1. Each
    ''' LayoutControlItem hosts one editor and gives it a caption and position, so adding or moving
    ''' an editor normally means editing its item too.
    ''' </summary>
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' ComboBoxEdit values are read from EditValue or Text, which is the chosen or typed string
    ''' itself. This differs from the LookUpEdit fields further down, which return a key.
    ''' </summary>
    Private cmbRegimen As DevExpress.XtraEditors.ComboBoxEdit
    Private cmbPatente As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private chServImportados As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' spnNumAvisos is a SpinEdit, so its EditValue is numeric (Decimal) rather than text. Code
    ''' reading it should convert accordingly.
    ''' </summary>
    Private spnNumAvisos As DevExpress.XtraEditors.SpinEdit
    Private btnAgSerie As DevExpress.XtraEditors.SimpleButton
    Private chEnvioSAT As DevExpress.XtraEditors.CheckEdit
    Private chComproPago As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' The three TextEdit fields return plain text, which can be an empty string when nothing has
    ''' been typed.
    ''' </summary>
    Private txtNomFiscal As DevExpress.XtraEditors.TextEdit
    Private txtNomComercial As DevExpress.XtraEditors.TextEdit
    Private txtClaveFiscal As DevExpress.XtraEditors.TextEdit
    Private chPlanFijo As DevExpress.XtraEditors.CheckEdit
    Private cmbMtdoPago As DevExpress.XtraEditors.ComboBoxEdit
    Private SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Private chVentaVarios As DevExpress.XtraEditors.CheckEdit
    Private chGenCtaPred As DevExpress.XtraEditors.CheckEdit
    Private spnPeriodoCta As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' ButtonEdit fields combine a text box with embedded buttons. A button click raises
    ''' ButtonClick, which is separate from editing the text, so the text can change without any
    ''' button being pressed.
    ''' </summary>
    Private txtNomReCta As DevExpress.XtraEditors.ButtonEdit
    Private txtDirEnvio As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Private chLiberacionEnCamino As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private chCtePrinPts As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Private btnImportar As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Private chGCPPDifBaja As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' LookUpEdit controls, like cmbSucursal below, keep the key member of the selected row in
    ''' EditValue and show the display member. Code reading them gets the key, and Nothing when no
    ''' row is selected.
    ''' </summary>
    Private cmbMotivoCancelacion As DevExpress.XtraEditors.LookUpEdit
    Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' xtcSubMenus holds two pages, xtpConfiGral and xtgRetenciones. LayoutControl2 is a second
    ''' layout container, independent of LayoutControl1, with its own root group
    ''' LayoutControlGroup3.
    ''' </summary>
    Private xtcSubMenus As DevExpress.XtraTab.XtraTabControl
    Private xtpConfiGral As DevExpress.XtraTab.XtraTabPage
    Private xtgRetenciones As DevExpress.XtraTab.XtraTabPage
    Private LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Private chCondicionesSAT As DevExpress.XtraEditors.CheckEdit
    Private chRetenciones As DevExpress.XtraEditors.CheckEdit
    Private txtCondicionesSAT As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Private SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Private EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Private EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private chPeticionesPorPartes As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private chVolSAT As DevExpress.XtraEditors.CheckEdit
    Private SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Private chDesglosarPagosSAT As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Editors with generic names are declared like the named ones. Their role comes only from
    ''' where they are placed and what handles their events, not from the name.
    ''' </summary>
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Private CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Private CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Private CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Private CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Private CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Private EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Private SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Private EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Private txtConfEnvioCorreo As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' rptRetencionViewer and rptRetencViewer are two separate fields of the same
    ''' CachedRpt_Fctrk_Retencion type. Check which one a given piece of code uses before changing
    ''' report handling.
    ''' </summary>
    Private rptRetencionViewer As CachedRpt_Fctrk_Retencion
    Private chExportarRetencion As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Private chGenerarRet As DevExpress.XtraEditors.CheckEdit
    Private EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Private cmbTipoXML33 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Private chValidarCP As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Private btnFormatoCorreo As DevExpress.XtraEditors.ButtonEdit
    Private EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Private SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Private cmbSucursal As DevExpress.XtraEditors.LookUpEdit
    Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Private txtConfEnvioSMTP As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Private txtRutaExcel As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Private rptRetencViewer As CachedRpt_Fctrk_Retencion
    Private TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Private chGeneraExcel As DevExpress.XtraEditors.CheckEdit
    Private EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Private cmbSerieRetenciones As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Private ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit5 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Private ComboBoxEdit3 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem

#Region "Propiedades globales del formulario"
    ''' <summary>
    ''' clsConfiguracion is not assigned in New itself. Any code that runs early must therefore cope
    ''' with it still being Nothing, including the Activated handler called from the constructor.
    ''' </summary>
    Private clsConfiguracion As CLS_ConfiguracionInfo
    ''' <summary>
    ''' Main and alternate connection info share the CLS_DatabaseConnectionInfo type, so either one
    ''' can be passed wherever that type is expected. Swapping them compiles silently, so keep track
    ''' of which one a call receives.
    ''' </summary>
    Private clsConexionBD As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
    Private clsConexionBDAlterna As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
    ''' <summary>
    ''' clsConfigGeneral is a separate CLS_GeneralConfigInfo object, distinct from clsConfiguracion.
    ''' It is also left unassigned by New.
    ''' </summary>
    Private clsConfigGeneral As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' All four flags are Boolean and start as False. New changes only blnExecuteIsActived, so when
    ''' the Activated handler first runs, blnIsLoading, blnHasChanges and blnIsSaved are all still
    ''' False.
    ''' </summary>
    Private blnIsLoading As Boolean
    Private blnExecuteIsActived As Boolean
    Private blnHasChanges As Boolean
    Private blnIsSaved As Boolean
    ''' <summary>
    ''' rsLicInfo holds a CLS_ProjectInfo and clsLicSrv a CLS_LicenseServiceProxy. Neither is
    ''' assigned in New, so both are Nothing unless other code sets them.
    ''' </summary>
    Private rsLicInfo As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
    Private clsLicSrv As LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The constructor takes no arguments. It does not load any configuration itself; its only
    ''' steps are creating the controls, setting the execute flag and then running the activation routine.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Set before the Activated handler is called, so the handler already sees True on this
        ' first run. Swapping this step with the call would run the handler with the flag still
        ' False.
        Me.blnExecuteIsActived = True

        'Run Activated event
        xFEC670011_Activated(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode marks Dispose as non-user code, so with Just My Code on, the debugger
    ''' steps over it instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True). On the finalizer
        ' path, managed objects are left alone. The Nothing check covers a form whose components
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes every component added to it, such as image
            ' collections, in one call.
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, even when components is Nothing. It releases the
        ' ribbon form and its child controls, so it must stay last and unconditional.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
