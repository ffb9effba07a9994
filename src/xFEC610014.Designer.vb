Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.BusinessLayer
Imports System.ComponentModel
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Utilles
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation.sbdsn.Utils
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.MINETRA.CoreFoundation.sbdsn.Constantes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.CoreFoundation.Utilles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC610014
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC610014))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPageGeneral = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton_FinalizaSession = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton_Importar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_Inicio = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton_Guardar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_Row_Val = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_ProcesaManualmente = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_ProcesarSinValidacion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_ProcesaConErrores = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_AlmEnviarAcuses = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_LimpiarGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_ShowLogValidacion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ButtonEdit_XMLFileNamePath = New DevExpress.XtraEditors.ButtonEdit()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ImportDirectionComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton_Carga = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.PivotGridControl1 = New XtraImportCFDGrid()
        Me.Rpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado2 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado3 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado4 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado5 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado6 = New CachedRpt_Fctrk_CFDsListado()
        Me.Rpt_Fctrk_CFDsListado7 = New CachedRpt_Fctrk_CFDsListado()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.ProgressControl_Carga = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        DirectCast(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        DirectCast(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        DirectCast(Me.ButtonEdit_XMLFileNamePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButton_Importar, Me.BarButton_Inicio, Me.BarButton_Guardar, Me.BarButton_Row_Val, Me.BarButton_ProcesarSinValidacion, Me.BarButton_AlmEnviarAcuses, Me.BarButton_FinalizaSession, Me.BarButton_LimpiarGrid, Me.BarButton_ShowLogValidacion, Me.BarButtonItem3, Me.BarButton_ProcesaConErrores, Me.BarButton_ProcesaManualmente})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 19
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageGeneral})
        Me.RibbonControl.Size = New System.Drawing.Size(845, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PivotGridControl1)
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(845, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "EstatusOk_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Exit_16x16.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "ArrowDown_16x16.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "xFormaPago_16x16.gif")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "EstatusOK_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(1, "Exit_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(2, "grdvw_group_and_sort_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Postit_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(4, "PostItFollowUp_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(5, "Notification_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(6, "NotificationFollowUp_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(7, "printPreview_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(8, "Export_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(9, "Exclamation_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(10, "ArrowDownBlue_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(11, "ArrowUpBlue_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(12, "ArrowDownRed_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(13, "ArrowUpRed_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(14, "SalesProcess_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(15, "BusinessObjectLineUp_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(16, "PrintQuotation_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(17, "PrintReceipt_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(18, "PrintInvoice_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(19, "PrintCreditInvoice_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(20, "Export_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(21, "FreightCost_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(22, "FLetraOpcionBusqueda_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(23, "FOpcionTextoFilter_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(24, "xFormaPago_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(25, "SincronizaPowerUser_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(26, "EstatusCamino_32x32.gif")
        Me.ImageCollection1.Images.SetKeyName(27, "ArrowDown_32x32.bmp")
        '
        'RibbonPageGeneral
        '
        Me.RibbonPageGeneral.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup1})
        Me.RibbonPageGeneral.Name = "RibbonPageGeneral"
        Me.RibbonPageGeneral.Text = ""
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButton_FinalizaSession)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = ""
        '
        'BarButton_FinalizaSession
        '
        Me.BarButton_FinalizaSession.Caption = ""
        Me.BarButton_FinalizaSession.Id = 13
        Me.BarButton_FinalizaSession.LargeImageIndex = 27
        Me.BarButton_FinalizaSession.Name = "BarButton_FinalizaSession"
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButton_FinalizaSession.SuperTip = SuperToolTip1
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButton_Importar)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButton_Inicio)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = ""
        '
        'BarButton_Importar
        '
        Me.BarButton_Importar.Caption = ""
        Me.BarButton_Importar.Id = 7
        Me.BarButton_Importar.LargeImageIndex = 20
        Me.BarButton_Importar.Name = "BarButton_Importar"
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButton_Importar.SuperTip = SuperToolTip2
        '
        'BarButton_Inicio
        '
        Me.BarButton_Inicio.Caption = ""
        Me.BarButton_Inicio.Id = 8
        Me.BarButton_Inicio.LargeImageIndex = 19
        Me.BarButton_Inicio.Name = "BarButton_Inicio"
        ToolTipTitleItem5.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButton_Inicio.SuperTip = SuperToolTip3
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_Guardar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_Row_Val)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_ProcesaManualmente)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_ProcesarSinValidacion)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_ProcesaConErrores)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_AlmEnviarAcuses)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_LimpiarGrid)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_ShowLogValidacion)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = ""
        '
        'BarButton_Guardar
        '
        Me.BarButton_Guardar.Caption = ""
        Me.BarButton_Guardar.Id = 9
        Me.BarButton_Guardar.LargeImageIndex = 25
        Me.BarButton_Guardar.Name = "BarButton_Guardar"
        ToolTipTitleItem7.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ""
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButton_Guardar.SuperTip = SuperToolTip4
        Me.BarButton_Guardar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButton_Row_Val
        '
        Me.BarButton_Row_Val.Caption = ""
        Me.BarButton_Row_Val.Id = 10
        Me.BarButton_Row_Val.LargeImageIndex = 21
        Me.BarButton_Row_Val.Name = "BarButton_Row_Val"
        ToolTipTitleItem9.Text = ""
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = ""
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarButton_Row_Val.SuperTip = SuperToolTip5
        '
        'BarButton_ProcesaManualmente
        '
        Me.BarButton_ProcesaManualmente.Caption = ""
        Me.BarButton_ProcesaManualmente.Id = 18
        Me.BarButton_ProcesaManualmente.LargeImageIndex = 14
        Me.BarButton_ProcesaManualmente.Name = "BarButton_ProcesaManualmente"
        '
        'BarButton_ProcesarSinValidacion
        '
        Me.BarButton_ProcesarSinValidacion.Caption = ""
        Me.BarButton_ProcesarSinValidacion.Id = 11
        Me.BarButton_ProcesarSinValidacion.LargeImageIndex = 18
        Me.BarButton_ProcesarSinValidacion.Name = "BarButton_ProcesarSinValidacion"
        ToolTipTitleItem11.Text = ""
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ""
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.BarButton_ProcesarSinValidacion.SuperTip = SuperToolTip6
        Me.BarButton_ProcesarSinValidacion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButton_ProcesaConErrores
        '
        Me.BarButton_ProcesaConErrores.Caption = ""
        Me.BarButton_ProcesaConErrores.Id = 17
        Me.BarButton_ProcesaConErrores.LargeImageIndex = 14
        Me.BarButton_ProcesaConErrores.Name = "BarButton_ProcesaConErrores"
        Me.BarButton_ProcesaConErrores.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButton_AlmEnviarAcuses
        '
        Me.BarButton_AlmEnviarAcuses.Caption = ""
        Me.BarButton_AlmEnviarAcuses.Id = 12
        Me.BarButton_AlmEnviarAcuses.LargeImageIndex = 24
        Me.BarButton_AlmEnviarAcuses.Name = "BarButton_AlmEnviarAcuses"
        ToolTipTitleItem13.Text = ""
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = ""
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.BarButton_AlmEnviarAcuses.SuperTip = SuperToolTip7
        '
        'BarButton_LimpiarGrid
        '
        Me.BarButton_LimpiarGrid.Caption = ""
        Me.BarButton_LimpiarGrid.Enabled = False
        Me.BarButton_LimpiarGrid.Id = 14
        Me.BarButton_LimpiarGrid.LargeImageIndex = 26
        Me.BarButton_LimpiarGrid.Name = "BarButton_LimpiarGrid"
        ToolTipTitleItem15.Text = ""
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = ""
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.BarButton_LimpiarGrid.SuperTip = SuperToolTip8
        '
        'BarButton_ShowLogValidacion
        '
        Me.BarButton_ShowLogValidacion.Caption = ""
        Me.BarButton_ShowLogValidacion.Id = 15
        Me.BarButton_ShowLogValidacion.LargeImageIndex = 23
        Me.BarButton_ShowLogValidacion.Name = "BarButton_ShowLogValidacion"
        ToolTipTitleItem17.Text = ""
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = ""
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = ""
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.BarButton_ShowLogValidacion.SuperTip = SuperToolTip9
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = ""
        Me.BarButtonItem3.Id = 16
        Me.BarButtonItem3.LargeImageIndex = 7
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem19.Text = ""
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = ""
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = ""
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.BarButtonItem3.SuperTip = SuperToolTip10
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ButtonEdit_XMLFileNamePath)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.LayoutControl1.Controls.Add(Me.ImportDirectionComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton_Carga)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(236, 259, 250, 350))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(845, 77)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ButtonEdit_XMLFileNamePath
        '
        Me.ButtonEdit_XMLFileNamePath.Location = New System.Drawing.Point(140, 38)
        Me.ButtonEdit_XMLFileNamePath.MenuManager = Me.RibbonControl
        Me.ButtonEdit_XMLFileNamePath.Name = "ButtonEdit_XMLFileNamePath"
        Me.ButtonEdit_XMLFileNamePath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit_XMLFileNamePath.Size = New System.Drawing.Size(693, 20)
        Me.ButtonEdit_XMLFileNamePath.StyleController = Me.LayoutControl1
        ToolTipTitleItem21.Text = ""
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = ""
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = ""
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.ButtonEdit_XMLFileNamePath.SuperTip = SuperToolTip11
        Me.ButtonEdit_XMLFileNamePath.TabIndex = 7
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(306, 12)
        Me.ComboBoxEdit1.MenuManager = Me.RibbonControl
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(94, 20)
        Me.ComboBoxEdit1.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit1.TabIndex = 5
        '
        'ImportDirectionComboBoxEdit
        '
        Me.ImportDirectionComboBoxEdit.Location = New System.Drawing.Point(81, 12)
        Me.ImportDirectionComboBoxEdit.MenuManager = Me.RibbonControl
        Me.ImportDirectionComboBoxEdit.Name = "ImportDirectionComboBoxEdit"
        Me.ImportDirectionComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImportDirectionComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ImportDirectionComboBoxEdit.Size = New System.Drawing.Size(116, 20)
        Me.ImportDirectionComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ImportDirectionComboBoxEdit.TabIndex = 4
        '
        'SimpleButton_Carga
        '
        Me.SimpleButton_Carga.Location = New System.Drawing.Point(404, 12)
        Me.SimpleButton_Carga.Name = "SimpleButton_Carga"
        Me.SimpleButton_Carga.Size = New System.Drawing.Size(111, 22)
        Me.SimpleButton_Carga.StyleController = Me.LayoutControl1
        Me.SimpleButton_Carga.TabIndex = 6
        Me.SimpleButton_Carga.Text = "Cargando archivos"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(845, 77)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ImportDirectionComboBoxEdit
        Me.LayoutControlItem1.CustomizationFormText = "Tipo de Carga:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem_ImportDirection"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(189, 26)
        Me.LayoutControlItem1.Text = "Tipo de Carga:"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxEdit1
        Me.LayoutControlItem4.CustomizationFormText = "Status al que se restringe la carga"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem3"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(203, 26)
        Me.LayoutControlItem4.Text = "Status al que se restringe la carga"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton_Carga
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(392, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(115, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ButtonEdit_XMLFileNamePath
        Me.LayoutControlItem6.CustomizationFormText = "Carpeta a elegir para carga de archivos:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(825, 31)
        Me.LayoutControlItem6.Text = "Carpeta a elegir para carga de archivos:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(507, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(318, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 77)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.ShowValidationColums = True
        Me.PivotGridControl1.Size = New System.Drawing.Size(845, 340)
        Me.PivotGridControl1.TabIndex = 10
        '
        'ProgressControl_Carga
        '
        Me.ProgressControl_Carga.Location = New System.Drawing.Point(359, 229)
        Me.ProgressControl_Carga.MaxValue = 100
        Me.ProgressControl_Carga.MinValue = 0
        Me.ProgressControl_Carga.Name = "ProgressControl_Carga"
        Me.ProgressControl_Carga.ShowPorcentage = False
        Me.ProgressControl_Carga.Size = New System.Drawing.Size(126, 121)
        Me.ProgressControl_Carga.Step = 0
        Me.ProgressControl_Carga.TabIndex = 12
        Me.ProgressControl_Carga.Value = 0
        Me.ProgressControl_Carga.Visible = False
        '
        'xFEC610014
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(845, 579)
        Me.Controls.Add(Me.ProgressControl_Carga)
        Me.Name = "xFEC610014"
        Me.Text = "Carga XML CFD <=> eFacturas"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        Me.Controls.SetChildIndex(Me.ProgressControl_Carga, 0)
        DirectCast(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        DirectCast(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        DirectCast(Me.ButtonEdit_XMLFileNamePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButton_Importar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_Inicio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_Guardar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_Row_Val As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_ProcesarSinValidacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_AlmEnviarAcuses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButton_FinalizaSession As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_LimpiarGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_ShowLogValidacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PivotGridControl1 As XtraImportCFDGrid
    Friend WithEvents SimpleButton_Carga As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonEdit_XMLFileNamePath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.SimpleSeparator
    Public WithEvents ImportDirectionComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents RibbonPageGeneral As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Rpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents Rpt_Fctrk_CFDsListado2 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents Rpt_Fctrk_CFDsListado3 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents Rpt_Fctrk_CFDsListado4 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents Rpt_Fctrk_CFDsListado5 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents Rpt_Fctrk_CFDsListado6 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Rpt_Fctrk_CFDsListado7 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents ProgressControl_Carga As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents BarButton_ProcesaConErrores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_ProcesaManualmente As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager

End Class
