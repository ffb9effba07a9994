'-----------------------------------------------------------------------
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC640110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared Private without WithEvents, so no method can attach to its
    ''' events with a Handles clause. Handlers have to be wired with AddHandler, and renaming a
    ''' field means updating every place that references it by name.
    ''' </summary>
    Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    Private CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Private CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Private CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Private ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Private ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Private ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Private CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Private SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Private TextEdit3 As DevExpress.XtraEditors.TextEdit
    Private TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Private LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Private ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Private SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private ComboBoxEdit3 As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' This control type comes from the same WinForms namespace as the base form, and it sits among
    ''' the DevExpress editors and layout items declared around it.
    ''' </summary>
    Private SQLDatabaseConnectionControl1 As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Private SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Private SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Private CheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Private XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' This is the only standard Windows Forms grid among these fields; the other editors are
    ''' DevExpress types, so its columns and data binding follow the plain DataGridView model.
    ''' </summary>
    Private DataGridView1 As DataGridView
    Private CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Private CachedRpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Private ComboBoxEdit4 As DevExpress.XtraEditors.ComboBoxEdit
    Private SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private CheckEdit8 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Private LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Private SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Private CheckEdit9 As DevExpress.XtraEditors.CheckEdit
    Private CheckEdit10 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Private CheckEdit11 As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These three fields hold objects rather than controls and have no initializer, so each starts
    ''' as Nothing and must be assigned before it is read. DatabaseConnectionInfo1 and
    ''' DatabaseConnectionInfo2 share one type but are separate references.
    ''' </summary>
    Private ConfiguracionInfo As CLS_ConfiguracionInfo
    Private DatabaseConnectionInfo1 As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
    Private DatabaseConnectionInfo2 As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo

    '-------------------------------------------
#Region "Construcción"
    ''' <summary>
    ''' Setup added to the constructor should go after InitializeComponent, so it works on the form
    ''' as that call leaves it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check keeps Dispose from throwing a NullReferenceException when components is
        ' Nothing. When disposing is False, managed members are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call sits outside the If, so it runs whether disposing is True or False and the
        ' ribbon form base class gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
