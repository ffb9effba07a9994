<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC610015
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC610015))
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
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPageGeneral = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ViewReportBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewReport2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ImportFileToTableBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportFromServerBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportFromDirectoryBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ValidateBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RepairYearSaleBookBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveAndFinishSesionBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SendAcuseBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintValidateCFDSelectedRowBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ExitBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.ComboBoxEdit2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ImportDirectionComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgDatosProveedor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgNumeroTransaccion = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFechaGeneracion = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgNumeroDiario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.ValidatedFilesGridControl = New XtraImportCFDGrid()
        Me.ReporteDeComprobantesElectronicosEmitidos = New CachedRpt_Fctrk_CFDsListado()
        Me.ReporteDeComprobantesElectronicosRecibidos = New CachedRpt_Fctrk_CFDsListado()
        Me.SaveAndFinishSesionRptCFDXMLAdmn = New CachedRpt_Fctrk_CFDsListado()
        Me.SendAcuseRptCFDXMLAdmn = New CachedRpt_Fctrk_CFDsListado()
        Me.CleanNotFindCFDXMLAdmn = New CachedRpt_Fctrk_CFDsListado()
        Me.SaleBookAddenda = New CachedRpt_Fctrk_CFDsListado()
        Me.ReporteFaltantesParaValidarEnSAT = New CachedRpt_Fctrk_CFDsListado()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.XtraProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDatosProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgNumeroTransaccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFechaGeneracion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgNumeroDiario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewReportBarButtonItem, Me.ViewReport2, Me.ImportFileToTableBarButtonItem, Me.ImportFromServerBarButtonItem, Me.ValidateBarButtonItem, Me.SaveAndFinishSesionBarButtonItem, Me.ExitBarButtonItem, Me.SendAcuseBarButtonItem, Me.ImportBarButtonItem, Me.PrintValidateCFDSelectedRowBarButtonItem, Me.RepairYearSaleBookBarButtonItem, Me.ImportFromDirectoryBarButtonItem})
        Me.RibbonControl.LargeImages = Me.ImageCollection
        Me.RibbonControl.MaxItemId = 19
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageGeneral})
        Me.RibbonControl.Size = New System.Drawing.Size(845, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ValidatedFilesGridControl)
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(845, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Ananas_Access.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Ananas_btQuery.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Ananas_browse3.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Ananas_RequeryList.ico")
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(1, "ApplicationCashFlow_32x32.gif")
        Me.ImageCollection.Images.SetKeyName(2, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(3, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(4, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(5, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(6, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(7, "ApplicationDemo_32x32.gif")
        Me.ImageCollection.Images.SetKeyName(8, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(9, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(10, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(11, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(12, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(13, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(14, "ApplicationHelpdesk_32x32.gif")
        Me.ImageCollection.Images.SetKeyName(15, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(16, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(17, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(18, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(19, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(20, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(21, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(22, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(23, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(24, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(25, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(26, "Add_16x16.gif")
        Me.ImageCollection.Images.SetKeyName(27, "ApplicationInstallation_32x32.gif")
        '
        'RibbonPageGeneral
        '
        Me.RibbonPageGeneral.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPageGeneral.Name = "RibbonPageGeneral"
        Me.RibbonPageGeneral.Text = "Funciones Generales"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ViewReportBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ViewReport2)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Comprobante"
        '
        'ViewReportBarButtonItem
        '
        Me.ViewReportBarButtonItem.Caption = "Importar"
        Me.ViewReportBarButtonItem.Id = 7
        Me.ViewReportBarButtonItem.LargeImageIndex = 20
        Me.ViewReportBarButtonItem.Name = "ViewReportBarButtonItem"
        ToolTipTitleItem1.Text = "Importar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Importar el Comprobante o Factura seleccionada (Seleccione las que serán Importa" &
    "das y dar un solo click)."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione F1 para obtener ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ViewReportBarButtonItem.SuperTip = SuperToolTip1
        '
        'ViewReport2
        '
        Me.ViewReport2.Caption = "Validar"
        Me.ViewReport2.Id = 8
        Me.ViewReport2.LargeImageIndex = 19
        Me.ViewReport2.Name = "ViewReport2"
        ToolTipTitleItem3.Text = "Validar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Valida el Comprobante o Factura seleccionada (Seleccione las que serán Validada y" &
    " a continuación de un solo click)."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione F1 para obtener ayuda"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.ViewReport2.SuperTip = SuperToolTip2
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ImportFileToTableBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ImportFromServerBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ImportFromDirectoryBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ValidateBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.RepairYearSaleBookBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.SaveAndFinishSesionBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.SendAcuseBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ImportBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.PrintValidateCFDSelectedRowBarButtonItem)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Mantenimiento"
        '
        'ImportFileToTableBarButtonItem
        '
        Me.ImportFileToTableBarButtonItem.Caption = "Proveedores"
        Me.ImportFileToTableBarButtonItem.Id = 9
        Me.ImportFileToTableBarButtonItem.LargeImageIndex = 25
        Me.ImportFileToTableBarButtonItem.Name = "ImportFileToTableBarButtonItem"
        ToolTipTitleItem5.Text = "Proveedores"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Listado de Proveedores y sus Proveedores Asociados."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presione F1 para obtener ayuda"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.ImportFileToTableBarButtonItem.SuperTip = SuperToolTip3
        Me.ImportFileToTableBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ImportFromServerBarButtonItem
        '
        Me.ImportFromServerBarButtonItem.Caption = "Desde BD"
        Me.ImportFromServerBarButtonItem.Id = 10
        Me.ImportFromServerBarButtonItem.LargeImageIndex = 21
        Me.ImportFromServerBarButtonItem.Name = "ImportFromServerBarButtonItem"
        ToolTipTitleItem7.Text = "Importar Desde Base de Datos"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Importar Desde Base de Datos en SQL."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Presione F1 para obtener ayuda"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.ImportFromServerBarButtonItem.SuperTip = SuperToolTip4
        '
        'ImportFromDirectoryBarButtonItem
        '
        Me.ImportFromDirectoryBarButtonItem.Caption = "Importar en Lote..."
        Me.ImportFromDirectoryBarButtonItem.Id = 18
        Me.ImportFromDirectoryBarButtonItem.LargeImageIndex = 14
        Me.ImportFromDirectoryBarButtonItem.Name = "ImportFromDirectoryBarButtonItem"
        Me.ImportFromDirectoryBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ValidateBarButtonItem
        '
        Me.ValidateBarButtonItem.Caption = "Validar en Lote"
        Me.ValidateBarButtonItem.Id = 11
        Me.ValidateBarButtonItem.LargeImageIndex = 18
        Me.ValidateBarButtonItem.Name = "ValidateBarButtonItem"
        ToolTipTitleItem9.Text = "Validar en Lote"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Valida contra el SAT los Comprobantes listados en la grilla."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Presione F1 para obtener ayuda"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.ValidateBarButtonItem.SuperTip = SuperToolTip5
        Me.ValidateBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepairYearSaleBookBarButtonItem
        '
        Me.RepairYearSaleBookBarButtonItem.Caption = "Buscar en Libros de Ventas"
        Me.RepairYearSaleBookBarButtonItem.Id = 17
        Me.RepairYearSaleBookBarButtonItem.LargeImageIndex = 14
        Me.RepairYearSaleBookBarButtonItem.Name = "RepairYearSaleBookBarButtonItem"
        Me.RepairYearSaleBookBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveAndFinishSesionBarButtonItem
        '
        Me.SaveAndFinishSesionBarButtonItem.Caption = "Finalizar y Actualizar"
        Me.SaveAndFinishSesionBarButtonItem.Id = 12
        Me.SaveAndFinishSesionBarButtonItem.LargeImageIndex = 24
        Me.SaveAndFinishSesionBarButtonItem.Name = "SaveAndFinishSesionBarButtonItem"
        ToolTipTitleItem11.Text = "Finalizar y Actualizar"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Finaliza e Importa todos los Comprobantes validos, en Guardata™"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Presione F1 para obtener ayuda"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.SaveAndFinishSesionBarButtonItem.SuperTip = SuperToolTip6
        Me.SaveAndFinishSesionBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SendAcuseBarButtonItem
        '
        Me.SendAcuseBarButtonItem.Caption = "Enviar Comprobantes procesados a Proveedores"
        Me.SendAcuseBarButtonItem.Enabled = False
        Me.SendAcuseBarButtonItem.Id = 14
        Me.SendAcuseBarButtonItem.LargeImageIndex = 26
        Me.SendAcuseBarButtonItem.Name = "SendAcuseBarButtonItem"
        ToolTipTitleItem13.Text = "Enviar Comprobantes procesados a Proveedores"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Envía Acuse a Proveedores de Comprobantes procesados."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Presione F1 para obtener ayuda"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.SendAcuseBarButtonItem.SuperTip = SuperToolTip7
        '
        'ImportBarButtonItem
        '
        Me.ImportBarButtonItem.Caption = "Buscar Referencias"
        Me.ImportBarButtonItem.Id = 15
        Me.ImportBarButtonItem.LargeImageIndex = 23
        Me.ImportBarButtonItem.Name = "ImportBarButtonItem"
        ToolTipTitleItem15.Text = "Buscar Referencias"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Busca Referencias sobre las Facturas importadas."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Presione F1 para obtener ayuda"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.ImportBarButtonItem.SuperTip = SuperToolTip8
        '
        'PrintValidateCFDSelectedRowBarButtonItem
        '
        Me.PrintValidateCFDSelectedRowBarButtonItem.Caption = "Imprimir Comprobante"
        Me.PrintValidateCFDSelectedRowBarButtonItem.Id = 16
        Me.PrintValidateCFDSelectedRowBarButtonItem.LargeImageIndex = 7
        Me.PrintValidateCFDSelectedRowBarButtonItem.Name = "PrintValidateCFDSelectedRowBarButtonItem"
        ToolTipTitleItem17.Text = "Imprimir Comprobante"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Imprime la validación del Comprobante seleccionado en la grilla."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Presione F1 para obtener ayuda."
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.PrintValidateCFDSelectedRowBarButtonItem.SuperTip = SuperToolTip9
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.ExitBarButtonItem)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Salir"
        '
        'ExitBarButtonItem
        '
        Me.ExitBarButtonItem.Caption = "Salir"
        Me.ExitBarButtonItem.Id = 13
        Me.ExitBarButtonItem.LargeImageIndex = 27
        Me.ExitBarButtonItem.Name = "ExitBarButtonItem"
        ToolTipTitleItem19.Text = "Salir"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Cierra esta ventana"
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Presione F1 para obtener ayuda"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.ExitBarButtonItem.SuperTip = SuperToolTip10
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ButtonEdit1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEdit2)
        Me.LayoutControl1.Controls.Add(Me.ImportDirectionComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.btnFiltrar)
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
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(140, 38)
        Me.ButtonEdit1.MenuManager = Me.RibbonControl
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Size = New System.Drawing.Size(693, 20)
        Me.ButtonEdit1.StyleController = Me.LayoutControl1
        ToolTipTitleItem21.Text = "Directorio de Validación"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Ingrese el Directorio en el que se generarán los archivos Resultado de Validación" &
    "."
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "Presione F1 para obtener ayuda"
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.ButtonEdit1.SuperTip = SuperToolTip11
        Me.ButtonEdit1.TabIndex = 7
        '
        'ComboBoxEdit2
        '
        Me.ComboBoxEdit2.Location = New System.Drawing.Point(306, 12)
        Me.ComboBoxEdit2.MenuManager = Me.RibbonControl
        Me.ComboBoxEdit2.Name = "ComboBoxEdit2"
        Me.ComboBoxEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit2.Size = New System.Drawing.Size(94, 20)
        Me.ComboBoxEdit2.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit2.TabIndex = 5
        '
        'ImportDirectionComboBoxEdit
        '
        Me.ImportDirectionComboBoxEdit.Location = New System.Drawing.Point(81, 12)
        Me.ImportDirectionComboBoxEdit.MenuManager = Me.RibbonControl
        Me.ImportDirectionComboBoxEdit.Name = "ImportDirectionComboBoxEdit"
        Me.ImportDirectionComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImportDirectionComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ImportDirectionComboBoxEdit.Size = New System.Drawing.Size(116, 20)
        Me.ImportDirectionComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ImportDirectionComboBoxEdit.TabIndex = 4
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Location = New System.Drawing.Point(404, 12)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(111, 22)
        Me.btnFiltrar.StyleController = Me.LayoutControl1
        Me.btnFiltrar.TabIndex = 6
        Me.btnFiltrar.Text = "Filtrar Comprobantes"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgDatosProveedor, Me.lcgNumeroTransaccion, Me.lcgFechaGeneracion, Me.lcgNumeroDiario, Me.SimpleSeparator2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(845, 77)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcgDatosProveedor
        '
        Me.lcgDatosProveedor.Control = Me.ImportDirectionComboBoxEdit
        Me.lcgDatosProveedor.CustomizationFormText = "Tipo Comp."
        Me.lcgDatosProveedor.Location = New System.Drawing.Point(0, 0)
        Me.lcgDatosProveedor.Name = "lcgDatosProveedor"
        Me.lcgDatosProveedor.Size = New System.Drawing.Size(189, 26)
        Me.lcgDatosProveedor.Text = "Tipo Comp."
        Me.lcgDatosProveedor.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgDatosProveedor.TextSize = New System.Drawing.Size(64, 13)
        Me.lcgDatosProveedor.TextToControlDistance = 5
        '
        'lcgNumeroTransaccion
        '
        Me.lcgNumeroTransaccion.Control = Me.ComboBoxEdit2
        Me.lcgNumeroTransaccion.CustomizationFormText = "Validación"
        Me.lcgNumeroTransaccion.Location = New System.Drawing.Point(189, 0)
        Me.lcgNumeroTransaccion.Name = "lcgNumeroTransaccion"
        Me.lcgNumeroTransaccion.Size = New System.Drawing.Size(203, 26)
        Me.lcgNumeroTransaccion.Text = "Validación"
        Me.lcgNumeroTransaccion.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgNumeroTransaccion.TextSize = New System.Drawing.Size(100, 13)
        Me.lcgNumeroTransaccion.TextToControlDistance = 5
        '
        'lcgFechaGeneracion
        '
        Me.lcgFechaGeneracion.Control = Me.btnFiltrar
        Me.lcgFechaGeneracion.CustomizationFormText = "lcgFechaGeneracion"
        Me.lcgFechaGeneracion.Location = New System.Drawing.Point(392, 0)
        Me.lcgFechaGeneracion.Name = "lcgFechaGeneracion"
        Me.lcgFechaGeneracion.Size = New System.Drawing.Size(115, 26)
        Me.lcgFechaGeneracion.Text = "lcgFechaGeneracion"
        Me.lcgFechaGeneracion.TextSize = New System.Drawing.Size(0, 0)
        Me.lcgFechaGeneracion.TextToControlDistance = 0
        Me.lcgFechaGeneracion.TextVisible = False
        '
        'lcgNumeroDiario
        '
        Me.lcgNumeroDiario.Control = Me.ButtonEdit1
        Me.lcgNumeroDiario.CustomizationFormText = "Directorio de Validación"
        Me.lcgNumeroDiario.Location = New System.Drawing.Point(0, 26)
        Me.lcgNumeroDiario.Name = "lcgNumeroDiario"
        Me.lcgNumeroDiario.Size = New System.Drawing.Size(825, 31)
        Me.lcgNumeroDiario.Text = "Directorio de Validación"
        Me.lcgNumeroDiario.TextSize = New System.Drawing.Size(126, 13)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(507, 0)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(318, 26)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'ValidatedFilesGridControl
        '
        Me.ValidatedFilesGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValidatedFilesGridControl.Location = New System.Drawing.Point(0, 77)
        Me.ValidatedFilesGridControl.Name = "ValidatedFilesGridControl"
        Me.ValidatedFilesGridControl.ShowValidationColums = True
        Me.ValidatedFilesGridControl.Size = New System.Drawing.Size(845, 340)
        Me.ValidatedFilesGridControl.TabIndex = 10
        '
        'XtraProgressControl1
        '
        Me.XtraProgressControl1.Location = New System.Drawing.Point(359, 229)
        Me.XtraProgressControl1.MaxValue = 100
        Me.XtraProgressControl1.MinValue = 0
        Me.XtraProgressControl1.Name = "XtraProgressControl1"
        Me.XtraProgressControl1.ShowPorcentage = False
        Me.XtraProgressControl1.Size = New System.Drawing.Size(126, 121)
        Me.XtraProgressControl1.Step = 0
        Me.XtraProgressControl1.TabIndex = 12
        Me.XtraProgressControl1.Value = 0
        Me.XtraProgressControl1.Visible = False
        '
        'xFEC610015
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(845, 579)
        Me.Controls.Add(Me.XtraProgressControl1)
        Me.Name = "xFEC610015"
        Me.Text = "Importar Comprobantes Electrónicos a la Base de Datos."
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        Me.Controls.SetChildIndex(Me.XtraProgressControl1, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDatosProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgNumeroTransaccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFechaGeneracion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgNumeroDiario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ViewReportBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewReport2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportFileToTableBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportFromServerBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ValidateBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveAndFinishSesionBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ExitBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SendAcuseBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ValidatedFilesGridControl As XtraImportCFDGrid
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcgDatosProveedor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgNumeroTransaccion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFechaGeneracion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lcgNumeroDiario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Public WithEvents ImportDirectionComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents RibbonPageGeneral As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ReporteDeComprobantesElectronicosEmitidos As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents ReporteDeComprobantesElectronicosRecibidos As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents SaveAndFinishSesionRptCFDXMLAdmn As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents SendAcuseRptCFDXMLAdmn As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CleanNotFindCFDXMLAdmn As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents SaleBookAddenda As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents PrintValidateCFDSelectedRowBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReporteFaltantesParaValidarEnSAT As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents RepairYearSaleBookBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportFromDirectoryBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
