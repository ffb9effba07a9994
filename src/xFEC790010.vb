' Declares the fields and lifetime plumbing for a ribbon form, xFEC790010, built around a
' DevExpress wizard with a welcome page, nine numbered pages and a completion page. The pages hold
' edits, grids, buttons and the project's certificate and folio controls. Alongside the controls
' sit business-layer objects, a result table, a current serie and three status flags, which are
' shared state for the class's other partial parts. The constructor runs InitializeComponent.
' Dispose releases the component container before handing off to the base form.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC790010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Wizard pages are kept as separate fields so code in other partial parts of the class can
    ''' reach each page directly; every control field here is Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Private wizardControl As DevExpress.XtraWizard.WizardControl
    Private welcomeWizardPage As DevExpress.XtraWizard.WelcomeWizardPage
    Private wizardPage1 As DevExpress.XtraWizard.WizardPage
    Private completionWizardPage As DevExpress.XtraWizard.CompletionWizardPage
    Private groupControl1 As DevExpress.XtraEditors.GroupControl
    Private layoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private layoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private layoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private textEdit1 As DevExpress.XtraEditors.TextEdit
    Private emptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private simpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Private checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Private comboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private emptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Private emptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Private simpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Private emptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' gridView1 and the two repository items after it are declared with only two columns,
    ''' gridColumn1 and gridColumn5, so column numbers are not contiguous across views.
    ''' </summary>
    Private gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private gridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Private repositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private repositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Private gridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Private bookHeaderXtraUserControl1 As LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl
    Private defaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Two independent file dialogs are declared; each keeps its own settings and last selection,
    ''' so code using one does not affect the other.
    ''' </summary>
    Private openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private openFileDialog2 As System.Windows.Forms.OpenFileDialog
    Private emptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Private emptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Private emptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Private emptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Private layoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Private emptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Private wizardPage2 As DevExpress.XtraWizard.WizardPage
    Private groupControl2 As DevExpress.XtraEditors.GroupControl
    Private layoutControl1 As DevExpress.XtraLayout.LayoutControl
    Private checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Private comboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Private textEdit2 As DevExpress.XtraEditors.TextEdit
    Private layoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private layoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private layoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private layoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private wizardPage3 As DevExpress.XtraWizard.WizardPage
    Private emptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Private emptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Private simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private imageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' xCertificados1 and agregarCertificados1 come from the project's eFacturasWinForms assembly
    ''' rather than DevExpress, so their behaviour is defined outside this form.
    ''' </summary>
    Private xCertificados1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados
    Private wizardPage4 As DevExpress.XtraWizard.WizardPage
    Private agregarCertificados1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.AgregarCertificados
    Private simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private wizardPage5 As DevExpress.XtraWizard.WizardPage
    Private wizardPage6 As DevExpress.XtraWizard.WizardPage
    Private simpleButton3 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Two xFolios instances are held as separate fields, xFolios1 and xFolios2, and
    ''' agregarSerieFolios1 is declared next to them.
    ''' </summary>
    Private xFolios1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xFolios
    Private agregarSerieFolios1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.AgregarSerie_Folios
    ''' <summary>
    ''' Despite its name, linkLabel1 is typed as a plain DevExpress LabelControl, not a link
    ''' control, so it has no link-specific events.
    ''' </summary>
    Private linkLabel1 As DevExpress.XtraEditors.LabelControl
    Private labelControl1 As DevExpress.XtraEditors.LabelControl
    Private wizardPage7 As DevExpress.XtraWizard.WizardPage
    Private xFolios2 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xFolios
    Private simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private wizardPage8 As DevExpress.XtraWizard.WizardPage
    Private wizardPage9 As DevExpress.XtraWizard.WizardPage
    Private panelControl1 As DevExpress.XtraEditors.PanelControl
    Private textEdit3 As DevExpress.XtraEditors.TextEdit
    Private textEdit4 As DevExpress.XtraEditors.TextEdit
    Private textEdit5 As DevExpress.XtraEditors.TextEdit
    Private labelControl2 As DevExpress.XtraEditors.LabelControl
    Private labelControl3 As DevExpress.XtraEditors.LabelControl
    Private labelControl4 As DevExpress.XtraEditors.LabelControl
    Private simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Private simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Private panelControl2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' gridControl1 is declared together with gridView2 and gridView3; their columns, numbered 6
    ''' through 12, continue the numbering used by gridView1.
    ''' </summary>
    Private gridControl1 As DevExpress.XtraGrid.GridControl
    Private gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private gridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Private gridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Private gridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Private repositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Private gridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Private gridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Private gridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Private gridColumn12 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' These business-layer and configuration references have no initializer, so they stay Nothing
    ''' until other code assigns them; any use before that raises a NullReferenceException.
    ''' </summary>
    Private tipoComprobanteBAL As CLS_TipoComprobanteBAL
    Private generalConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    Private generalConfigBAL As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
    ''' <summary>
    ''' resultTable starts as Nothing, not as an empty DataTable, so callers must check it before
    ''' reading rows.
    ''' </summary>
    Private resultTable As System.Data.DataTable

    ''' <summary>
    ''' statusFlag1 and statusFlag2 are set to False explicitly; statusFlag3 has no initializer but
    ''' a VB Boolean field defaults to False, so all three flags start False.
    ''' </summary>
    Private statusFlag1 As Boolean = False
    Private statusFlag2 As Boolean = False

    ''' <summary>
    ''' currentSerie holds one CLS_SerieInfo and is Nothing until assigned.
    ''' </summary>
    Private currentSerie As CLS_SerieInfo
    Private statusFlag3 As Boolean

    ''' <summary>
    ''' InitializeComponent must run first so every control field is populated before any other
    ''' member touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never called on Nothing. Managed
        ' components are only released when disposing is True, meaning an explicit Dispose call
        ' rather than finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, including when disposing is False or components is
        ' Nothing, so the form's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
