Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC500510
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500510))
        Me.bmToolBar = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bToolBar = New DevExpress.XtraBars.Bar
        Me.tblbtnProcessText = New DevExpress.XtraBars.BarLargeButtonItem
        Me.bStatus = New DevExpress.XtraBars.Bar
        Me.bsiInfo = New DevExpress.XtraBars.BarStaticItem
        Me.bsiRecordMode = New DevExpress.XtraBars.BarStaticItem
        Me.bsiModifiedMode = New DevExpress.XtraBars.BarStaticItem
        Me.bsiMessages = New DevExpress.XtraBars.BarStaticItem
        Me.bdcTop = New DevExpress.XtraBars.BarDockControl
        Me.bdcBottom = New DevExpress.XtraBars.BarDockControl
        Me.bdcLeft = New DevExpress.XtraBars.BarDockControl
        Me.bdcRight = New DevExpress.XtraBars.BarDockControl
        Me.SmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lcMain = New DevExpress.XtraLayout.LayoutControl
        Me.txtDireccionALT = New DevExpress.XtraEditors.TextEdit
        Me.txtObservacionesMTO = New DevExpress.XtraEditors.TextEdit
        Me.txtCondiCred = New DevExpress.XtraEditors.TextEdit
        Me.txtTipoCambio = New DevExpress.XtraEditors.TextEdit
        Me.txtMoneda = New DevExpress.XtraEditors.TextEdit
        Me.cboTiempoEntrega = New System.Windows.Forms.ComboBox
        Me.cboTerminoOperacion = New System.Windows.Forms.ComboBox
        Me.txtMargenFactOPC = New DevExpress.XtraEditors.TextEdit
        Me.txtImporteOPC = New DevExpress.XtraEditors.TextEdit
        Me.txtImporteMTO = New DevExpress.XtraEditors.TextEdit
        Me.txtObservacionesMarco1 = New DevExpress.XtraEditors.TextEdit
        Me.txtObservacionesMarco2 = New DevExpress.XtraEditors.TextEdit
        Me.txtURL = New DevExpress.XtraEditors.TextEdit
        Me.txtObservacionesMarco3 = New DevExpress.XtraEditors.TextEdit
        Me.txtUsoCFDI = New DevExpress.XtraEditors.TextEdit
        Me.txtNoSerie = New DevExpress.XtraEditors.TextEdit
        Me.txtCondiciones = New DevExpress.XtraEditors.TextEdit
        Me.txtNumCtaPago = New DevExpress.XtraEditors.TextEdit
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit
        Me.txtCambiaCalleKey = New DevExpress.XtraEditors.TextEdit
        Me.txtNumeroExtMTO = New DevExpress.XtraEditors.TextEdit
        Me.txtNumeroIntMTO = New DevExpress.XtraEditors.TextEdit
        Me.lcgMain = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciRFC = New DevExpress.XtraLayout.LayoutControlItem
        Me.eciQTxtColonia = New DevExpress.XtraLayout.EmptySpaceItem
        Me.txtFOP_Linea1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciEmail = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciUsoCFDI = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciTiempoEntrega = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciCondiciones = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciEstado = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciURL = New DevExpress.XtraLayout.LayoutControlItem
        Me.txtDAT_Linea1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciObservacionesMarco2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciObservacionesMarco1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciLocalidad = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciCalle = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciPais = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciCP = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciColonia = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciImporteOPC = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciReferencia = New DevExpress.XtraLayout.EmptySpaceItem
        Me.empReferencia = New DevExpress.XtraLayout.EmptySpaceItem
        Me.eciQueCambiaCalle = New DevExpress.XtraLayout.EmptySpaceItem
        Me.eciSCambiaCalle = New DevExpress.XtraLayout.EmptySpaceItem
        Me.eciNumCambiaCalle = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciMoneda = New DevExpress.XtraLayout.LayoutControlItem
        Me.txtVEN_Linea1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.txtMPG_Linea1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciObserMarco1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciObserMarco2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciObserMarco3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.esp = New DevExpress.XtraLayout.EmptySpaceItem
        Me.esp2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciObserMTO = New DevExpress.XtraLayout.LayoutControlItem
        Me.gcMain = New DevExpress.XtraEditors.GroupControl
        Me.btnNO = New DevExpress.XtraEditors.SimpleButton
        Me.btnEditarMaster = New DevExpress.XtraEditors.SimpleButton
        Me.txtBuscaRFC = New DevExpress.XtraEditors.TextEdit
        Me.tcMain = New DevExpress.XtraTab.XtraTabControl
        Me.tpEditar = New DevExpress.XtraTab.XtraTabPage
        Me.tpDetalles = New DevExpress.XtraTab.XtraTabPage
        CType(Me.bmToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcMain.SuspendLayout()
        CType(Me.txtDireccionALT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacionesMTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCondiCred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMargenFactOPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteOPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteMTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacionesMarco1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacionesMarco2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacionesMarco3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCondiciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumCtaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCambiaCalleKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroExtMTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroIntMTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eciQTxtColonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFOP_Linea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUsoCFDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTiempoEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCondiciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDAT_Linea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacionesMarco2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacionesMarco1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLocalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciColonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImporteOPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.empReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eciQueCambiaCalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eciSCambiaCalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eciNumCambiaCalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMoneda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVEN_Linea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPG_Linea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObserMarco1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObserMarco2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObserMarco3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObserMTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcMain.SuspendLayout()
        CType(Me.txtBuscaRFC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMain.SuspendLayout()
        Me.tpEditar.SuspendLayout()
        Me.tpDetalles.SuspendLayout()
        Me.SuspendLayout()
        '
        'bmToolBar
        '
        Me.bmToolBar.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bToolBar, Me.bStatus})
        Me.bmToolBar.DockControls.Add(Me.bdcTop)
        Me.bmToolBar.DockControls.Add(Me.bdcBottom)
        Me.bmToolBar.DockControls.Add(Me.bdcLeft)
        Me.bmToolBar.DockControls.Add(Me.bdcRight)
        Me.bmToolBar.Form = Me
        Me.bmToolBar.Images = Me.SmallImageCollection
        Me.bmToolBar.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tblbtnProcessText, Me.bsiInfo, Me.bsiRecordMode, Me.bsiModifiedMode, Me.bsiMessages})
        Me.bmToolBar.LargeImages = Me.LargeImageCollection
        Me.bmToolBar.MaxItemId = 6
        Me.bmToolBar.StatusBar = Me.bStatus
        '
        'bToolBar
        '
        Me.bToolBar.BarName = "Tools"
        Me.bToolBar.DockCol = 0
        Me.bToolBar.DockRow = 0
        Me.bToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tblbtnProcessText)})
        Me.bToolBar.OptionsBar.AllowQuickCustomization = False
        Me.bToolBar.OptionsBar.UseWholeRow = True
        Me.bToolBar.Text = "Tools"
        '
        'tblbtnProcessText
        '
        Me.tblbtnProcessText.Caption = "Procesar"
        Me.tblbtnProcessText.Id = 0
        Me.tblbtnProcessText.LargeImageIndex = 0
        Me.tblbtnProcessText.Name = "tblbtnProcessText"
        '
        'bStatus
        '
        Me.bStatus.BarName = "Status bar"
        Me.bStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bStatus.DockCol = 0
        Me.bStatus.DockRow = 0
        Me.bStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiInfo), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiRecordMode), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiModifiedMode), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMessages)})
        Me.bStatus.OptionsBar.AllowQuickCustomization = False
        Me.bStatus.OptionsBar.DrawDragBorder = False
        Me.bStatus.OptionsBar.UseWholeRow = True
        Me.bStatus.Text = "Status bar"
        '
        'bsiInfo
        '
        Me.bsiInfo.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.bsiInfo.Caption = "xFEC500510"
        Me.bsiInfo.Id = 2
        Me.bsiInfo.ImageIndex = 0
        Me.bsiInfo.Name = "bsiInfo"
        Me.bsiInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bsiInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiRecordMode
        '
        Me.bsiRecordMode.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.bsiRecordMode.Caption = "Versión"
        Me.bsiRecordMode.Id = 3
        Me.bsiRecordMode.Name = "bsiRecordMode"
        Me.bsiRecordMode.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiModifiedMode
        '
        Me.bsiModifiedMode.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.bsiModifiedMode.Caption = "Procesando futura version"
        Me.bsiModifiedMode.Id = 4
        Me.bsiModifiedMode.ImageIndex = 1
        Me.bsiModifiedMode.Name = "bsiModifiedMode"
        Me.bsiModifiedMode.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bsiModifiedMode.TextAlignment = System.Drawing.StringAlignment.Near
        Me.bsiModifiedMode.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bsiMessages
        '
        Me.bsiMessages.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.bsiMessages.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.bsiMessages.Caption = "Mensajes"
        Me.bsiMessages.Id = 5
        Me.bsiMessages.ImageIndex = 2
        Me.bsiMessages.Name = "bsiMessages"
        Me.bsiMessages.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bsiMessages.TextAlignment = System.Drawing.StringAlignment.Near
        Me.bsiMessages.Width = 32
        '
        'bdcTop
        '
        Me.bdcTop.CausesValidation = False
        Me.bdcTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.bdcTop.Location = New System.Drawing.Point(0, 0)
        Me.bdcTop.Size = New System.Drawing.Size(752, 65)
        '
        'bdcBottom
        '
        Me.bdcBottom.CausesValidation = False
        Me.bdcBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bdcBottom.Location = New System.Drawing.Point(0, 479)
        Me.bdcBottom.Size = New System.Drawing.Size(752, 29)
        '
        'bdcLeft
        '
        Me.bdcLeft.CausesValidation = False
        Me.bdcLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.bdcLeft.Location = New System.Drawing.Point(0, 65)
        Me.bdcLeft.Size = New System.Drawing.Size(0, 414)
        '
        'bdcRight
        '
        Me.bdcRight.CausesValidation = False
        Me.bdcRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.bdcRight.Location = New System.Drawing.Point(752, 65)
        Me.bdcRight.Size = New System.Drawing.Size(0, 414)
        '
        'SmallImageCollection
        '
        Me.SmallImageCollection.ImageStream = CType(resources.GetObject("SmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SmallImageCollection.Images.SetKeyName(0, "")
        Me.SmallImageCollection.Images.SetKeyName(1, "")
        Me.SmallImageCollection.Images.SetKeyName(2, "")
        Me.SmallImageCollection.Images.SetKeyName(3, "")
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Add")
        '
        'lcMain
        '
        Me.lcMain.Controls.Add(Me.txtDireccionALT)
        Me.lcMain.Controls.Add(Me.txtObservacionesMTO)
        Me.lcMain.Controls.Add(Me.txtCondiCred)
        Me.lcMain.Controls.Add(Me.txtTipoCambio)
        Me.lcMain.Controls.Add(Me.txtMoneda)
        Me.lcMain.Controls.Add(Me.cboTiempoEntrega)
        Me.lcMain.Controls.Add(Me.cboTerminoOperacion)
        Me.lcMain.Controls.Add(Me.txtMargenFactOPC)
        Me.lcMain.Controls.Add(Me.txtImporteOPC)
        Me.lcMain.Controls.Add(Me.txtImporteMTO)
        Me.lcMain.Controls.Add(Me.txtObservacionesMarco1)
        Me.lcMain.Controls.Add(Me.txtObservacionesMarco2)
        Me.lcMain.Controls.Add(Me.txtURL)
        Me.lcMain.Controls.Add(Me.txtObservacionesMarco3)
        Me.lcMain.Controls.Add(Me.txtUsoCFDI)
        Me.lcMain.Controls.Add(Me.txtNoSerie)
        Me.lcMain.Controls.Add(Me.txtCondiciones)
        Me.lcMain.Controls.Add(Me.txtNumCtaPago)
        Me.lcMain.Controls.Add(Me.txtEmail)
        Me.lcMain.Controls.Add(Me.txtCambiaCalleKey)
        Me.lcMain.Controls.Add(Me.txtNumeroExtMTO)
        Me.lcMain.Controls.Add(Me.txtNumeroIntMTO)
        Me.lcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcMain.Location = New System.Drawing.Point(0, 0)
        Me.lcMain.Name = "lcMain"
        Me.lcMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(531, 0, 250, 350)
        Me.lcMain.Root = Me.lcgMain
        Me.lcMain.Size = New System.Drawing.Size(746, 386)
        Me.lcMain.TabIndex = 4
        Me.lcMain.Text = "lcMain"
        '
        'txtDireccionALT
        '
        Me.txtDireccionALT.Location = New System.Drawing.Point(684, 12)
        Me.txtDireccionALT.MenuManager = Me.bmToolBar
        Me.txtDireccionALT.Name = "txtDireccionALT"
        Me.txtDireccionALT.Size = New System.Drawing.Size(50, 20)
        Me.txtDireccionALT.StyleController = Me.lcMain
        Me.txtDireccionALT.TabIndex = 39
        '
        'txtObservacionesMTO
        '
        Me.txtObservacionesMTO.Location = New System.Drawing.Point(132, 180)
        Me.txtObservacionesMTO.MenuManager = Me.bmToolBar
        Me.txtObservacionesMTO.Name = "txtObservacionesMTO"
        Me.txtObservacionesMTO.Size = New System.Drawing.Size(602, 20)
        Me.txtObservacionesMTO.StyleController = Me.lcMain
        Me.txtObservacionesMTO.TabIndex = 38
        '
        'txtCondiCred
        '
        Me.txtCondiCred.Location = New System.Drawing.Point(625, 156)
        Me.txtCondiCred.MenuManager = Me.bmToolBar
        Me.txtCondiCred.Name = "txtCondiCred"
        Me.txtCondiCred.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCondiCred.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCondiCred.Size = New System.Drawing.Size(109, 20)
        Me.txtCondiCred.StyleController = Me.lcMain
        Me.txtCondiCred.TabIndex = 37
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.Location = New System.Drawing.Point(389, 156)
        Me.txtTipoCambio.MenuManager = Me.bmToolBar
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.txtTipoCambio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTipoCambio.Size = New System.Drawing.Size(84, 20)
        Me.txtTipoCambio.StyleController = Me.lcMain
        Me.txtTipoCambio.TabIndex = 36
        '
        'txtMoneda
        '
        Me.txtMoneda.Location = New System.Drawing.Point(132, 156)
        Me.txtMoneda.MenuManager = Me.bmToolBar
        Me.txtMoneda.Name = "txtMoneda"
        Me.txtMoneda.Size = New System.Drawing.Size(50, 20)
        Me.txtMoneda.StyleController = Me.lcMain
        Me.txtMoneda.TabIndex = 35
        '
        'cboTiempoEntrega
        '
        Me.cboTiempoEntrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTiempoEntrega.FormattingEnabled = True
        Me.cboTiempoEntrega.Location = New System.Drawing.Point(132, 302)
        Me.cboTiempoEntrega.Name = "cboTiempoEntrega"
        Me.cboTiempoEntrega.Size = New System.Drawing.Size(342, 21)
        Me.cboTiempoEntrega.TabIndex = 32
        '
        'cboTerminoOperacion
        '
        Me.cboTerminoOperacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerminoOperacion.FormattingEnabled = True
        Me.cboTerminoOperacion.Location = New System.Drawing.Point(132, 277)
        Me.cboTerminoOperacion.Name = "cboTerminoOperacion"
        Me.cboTerminoOperacion.Size = New System.Drawing.Size(342, 21)
        Me.cboTerminoOperacion.TabIndex = 30
        '
        'txtMargenFactOPC
        '
        Me.txtMargenFactOPC.Location = New System.Drawing.Point(132, 327)
        Me.txtMargenFactOPC.MenuManager = Me.bmToolBar
        Me.txtMargenFactOPC.Name = "txtMargenFactOPC"
        Me.txtMargenFactOPC.Size = New System.Drawing.Size(602, 20)
        Me.txtMargenFactOPC.StyleController = Me.lcMain
        Me.txtMargenFactOPC.TabIndex = 34
        '
        'txtImporteOPC
        '
        Me.txtImporteOPC.Location = New System.Drawing.Point(598, 302)
        Me.txtImporteOPC.MenuManager = Me.bmToolBar
        Me.txtImporteOPC.Name = "txtImporteOPC"
        Me.txtImporteOPC.Properties.MaxLength = 5
        Me.txtImporteOPC.Size = New System.Drawing.Size(63, 20)
        Me.txtImporteOPC.StyleController = Me.lcMain
        Me.txtImporteOPC.TabIndex = 33
        '
        'txtImporteMTO
        '
        Me.txtImporteMTO.Location = New System.Drawing.Point(598, 277)
        Me.txtImporteMTO.MenuManager = Me.bmToolBar
        Me.txtImporteMTO.Name = "txtImporteMTO"
        Me.txtImporteMTO.Properties.MaxLength = 50
        Me.txtImporteMTO.Size = New System.Drawing.Size(136, 20)
        Me.txtImporteMTO.StyleController = Me.lcMain
        Me.txtImporteMTO.TabIndex = 31
        '
        'txtObservacionesMarco1
        '
        Me.txtObservacionesMarco1.Location = New System.Drawing.Point(623, 132)
        Me.txtObservacionesMarco1.MenuManager = Me.bmToolBar
        Me.txtObservacionesMarco1.Name = "txtObservacionesMarco1"
        Me.txtObservacionesMarco1.Size = New System.Drawing.Size(111, 20)
        Me.txtObservacionesMarco1.StyleController = Me.lcMain
        Me.txtObservacionesMarco1.TabIndex = 16
        '
        'txtObservacionesMarco2
        '
        Me.txtObservacionesMarco2.Location = New System.Drawing.Point(386, 132)
        Me.txtObservacionesMarco2.MenuManager = Me.bmToolBar
        Me.txtObservacionesMarco2.Name = "txtObservacionesMarco2"
        Me.txtObservacionesMarco2.Size = New System.Drawing.Size(85, 20)
        Me.txtObservacionesMarco2.StyleController = Me.lcMain
        Me.txtObservacionesMarco2.TabIndex = 15
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(386, 108)
        Me.txtURL.MenuManager = Me.bmToolBar
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(85, 20)
        Me.txtURL.StyleController = Me.lcMain
        Me.txtURL.TabIndex = 14
        '
        'txtObservacionesMarco3
        '
        Me.txtObservacionesMarco3.Location = New System.Drawing.Point(132, 132)
        Me.txtObservacionesMarco3.MenuManager = Me.bmToolBar
        Me.txtObservacionesMarco3.Name = "txtObservacionesMarco3"
        Me.txtObservacionesMarco3.Size = New System.Drawing.Size(103, 20)
        Me.txtObservacionesMarco3.StyleController = Me.lcMain
        Me.txtObservacionesMarco3.TabIndex = 13
        '
        'txtUsoCFDI
        '
        Me.txtUsoCFDI.Location = New System.Drawing.Point(623, 108)
        Me.txtUsoCFDI.MenuManager = Me.bmToolBar
        Me.txtUsoCFDI.Name = "txtUsoCFDI"
        Me.txtUsoCFDI.Size = New System.Drawing.Size(111, 20)
        Me.txtUsoCFDI.StyleController = Me.lcMain
        Me.txtUsoCFDI.TabIndex = 12
        '
        'txtNoSerie
        '
        Me.txtNoSerie.Location = New System.Drawing.Point(132, 108)
        Me.txtNoSerie.MenuManager = Me.bmToolBar
        Me.txtNoSerie.Name = "txtNoSerie"
        Me.txtNoSerie.Size = New System.Drawing.Size(103, 20)
        Me.txtNoSerie.StyleController = Me.lcMain
        Me.txtNoSerie.TabIndex = 11
        '
        'txtCondiciones
        '
        Me.txtCondiciones.Location = New System.Drawing.Point(595, 84)
        Me.txtCondiciones.MenuManager = Me.bmToolBar
        Me.txtCondiciones.Name = "txtCondiciones"
        Me.txtCondiciones.Size = New System.Drawing.Size(139, 20)
        Me.txtCondiciones.StyleController = Me.lcMain
        Me.txtCondiciones.TabIndex = 10
        '
        'txtNumCtaPago
        '
        Me.txtNumCtaPago.Location = New System.Drawing.Point(359, 84)
        Me.txtNumCtaPago.MenuManager = Me.bmToolBar
        Me.txtNumCtaPago.Name = "txtNumCtaPago"
        Me.txtNumCtaPago.Size = New System.Drawing.Size(112, 20)
        Me.txtNumCtaPago.StyleController = Me.lcMain
        Me.txtNumCtaPago.TabIndex = 9
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(132, 84)
        Me.txtEmail.MenuManager = Me.bmToolBar
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(103, 20)
        Me.txtEmail.StyleController = Me.lcMain
        Me.txtEmail.TabIndex = 8
        '
        'txtCambiaCalleKey
        '
        Me.txtCambiaCalleKey.Location = New System.Drawing.Point(132, 60)
        Me.txtCambiaCalleKey.MenuManager = Me.bmToolBar
        Me.txtCambiaCalleKey.Name = "txtCambiaCalleKey"
        Me.txtCambiaCalleKey.Size = New System.Drawing.Size(602, 20)
        Me.txtCambiaCalleKey.StyleController = Me.lcMain
        Me.txtCambiaCalleKey.TabIndex = 7
        '
        'txtNumeroExtMTO
        '
        Me.txtNumeroExtMTO.Location = New System.Drawing.Point(132, 36)
        Me.txtNumeroExtMTO.MenuManager = Me.bmToolBar
        Me.txtNumeroExtMTO.Name = "txtNumeroExtMTO"
        Me.txtNumeroExtMTO.Size = New System.Drawing.Size(602, 20)
        Me.txtNumeroExtMTO.StyleController = Me.lcMain
        Me.txtNumeroExtMTO.TabIndex = 6
        '
        'txtNumeroIntMTO
        '
        Me.txtNumeroIntMTO.Location = New System.Drawing.Point(132, 12)
        Me.txtNumeroIntMTO.MenuManager = Me.bmToolBar
        Me.txtNumeroIntMTO.Name = "txtNumeroIntMTO"
        Me.txtNumeroIntMTO.Size = New System.Drawing.Size(166, 20)
        Me.txtNumeroIntMTO.StyleController = Me.lcMain
        Me.txtNumeroIntMTO.TabIndex = 4
        '
        'lcgMain
        '
        Me.lcgMain.CustomizationFormText = "lcgMain"
        Me.lcgMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgMain.GroupBordersVisible = False
        Me.lcgMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRFC, Me.eciQTxtColonia, Me.txtFOP_Linea1, Me.lciEmail, Me.lciUsoCFDI, Me.lciTiempoEntrega, Me.lciCondiciones, Me.lciEstado, Me.lciURL, Me.txtDAT_Linea1, Me.lciObservacionesMarco2, Me.lciObservacionesMarco1, Me.lciLocalidad, Me.lciCalle, Me.lciPais, Me.lciCP, Me.lciColonia, Me.lciImporteOPC, Me.lciReferencia, Me.empReferencia, Me.eciQueCambiaCalle, Me.eciSCambiaCalle, Me.eciNumCambiaCalle, Me.lciMoneda, Me.txtVEN_Linea1, Me.txtMPG_Linea1, Me.lciObserMarco1, Me.lciObserMarco2, Me.lciObserMarco3, Me.esp, Me.esp2, Me.lciObserMTO})
        Me.lcgMain.Location = New System.Drawing.Point(0, 0)
        Me.lcgMain.Name = "lcgMain"
        Me.lcgMain.OptionsItemText.TextToControlDistance = 2
        Me.lcgMain.Size = New System.Drawing.Size(746, 386)
        Me.lcgMain.Text = "lcgMain"
        Me.lcgMain.TextVisible = False
        '
        'lciRFC
        '
        Me.lciRFC.Control = Me.txtNumeroIntMTO
        Me.lciRFC.CustomizationFormText = "Cte"
        Me.lciRFC.Location = New System.Drawing.Point(0, 0)
        Me.lciRFC.Name = "lciRFC"
        Me.lciRFC.Size = New System.Drawing.Size(290, 24)
        Me.lciRFC.Text = "Cte"
        Me.lciRFC.TextSize = New System.Drawing.Size(118, 13)
        '
        'eciQTxtColonia
        '
        Me.eciQTxtColonia.AllowHotTrack = False
        Me.eciQTxtColonia.CustomizationFormText = "eciQTxtColonia"
        Me.eciQTxtColonia.Location = New System.Drawing.Point(290, 0)
        Me.eciQTxtColonia.Name = "eciQTxtColonia"
        Me.eciQTxtColonia.Size = New System.Drawing.Size(262, 24)
        Me.eciQTxtColonia.Text = "eciQTxtColonia"
        Me.eciQTxtColonia.TextSize = New System.Drawing.Size(0, 0)
        '
        'txtFOP_Linea1
        '
        Me.txtFOP_Linea1.Control = Me.txtCambiaCalleKey
        Me.txtFOP_Linea1.CustomizationFormText = "Cambia Calle"
        Me.txtFOP_Linea1.Location = New System.Drawing.Point(0, 48)
        Me.txtFOP_Linea1.Name = "txtFOP_Linea1"
        Me.txtFOP_Linea1.Size = New System.Drawing.Size(726, 24)
        Me.txtFOP_Linea1.Text = "Cambia Calle"
        Me.txtFOP_Linea1.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciEmail
        '
        Me.lciEmail.Control = Me.txtEmail
        Me.lciEmail.CustomizationFormText = "Email"
        Me.lciEmail.Location = New System.Drawing.Point(0, 72)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Size = New System.Drawing.Size(227, 24)
        Me.lciEmail.Text = "Email"
        Me.lciEmail.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciUsoCFDI
        '
        Me.lciUsoCFDI.Control = Me.txtNumCtaPago
        Me.lciUsoCFDI.CustomizationFormText = "No. de Cuenta"
        Me.lciUsoCFDI.Location = New System.Drawing.Point(227, 72)
        Me.lciUsoCFDI.Name = "lciUsoCFDI"
        Me.lciUsoCFDI.Size = New System.Drawing.Size(236, 24)
        Me.lciUsoCFDI.Text = "No. de Cuenta"
        Me.lciUsoCFDI.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciTiempoEntrega
        '
        Me.lciTiempoEntrega.Control = Me.txtCondiciones
        Me.lciTiempoEntrega.CustomizationFormText = "Plazo [Dias]"
        Me.lciTiempoEntrega.Location = New System.Drawing.Point(463, 72)
        Me.lciTiempoEntrega.Name = "lciTiempoEntrega"
        Me.lciTiempoEntrega.Size = New System.Drawing.Size(263, 24)
        Me.lciTiempoEntrega.Text = "Plazo [Dias]"
        Me.lciTiempoEntrega.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciCondiciones
        '
        Me.lciCondiciones.Control = Me.txtNoSerie
        Me.lciCondiciones.CustomizationFormText = "No. de Serie"
        Me.lciCondiciones.Location = New System.Drawing.Point(0, 96)
        Me.lciCondiciones.Name = "lciCondiciones"
        Me.lciCondiciones.Size = New System.Drawing.Size(227, 24)
        Me.lciCondiciones.Text = "No. de Serie"
        Me.lciCondiciones.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciEstado
        '
        Me.lciEstado.Control = Me.txtObservacionesMarco3
        Me.lciEstado.CustomizationFormText = "Direccion"
        Me.lciEstado.Location = New System.Drawing.Point(0, 120)
        Me.lciEstado.Name = "lciEstado"
        Me.lciEstado.Size = New System.Drawing.Size(227, 24)
        Me.lciEstado.Text = "Direccion"
        Me.lciEstado.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciURL
        '
        Me.lciURL.Control = Me.txtURL
        Me.lciURL.CustomizationFormText = "lciURL"
        Me.lciURL.Location = New System.Drawing.Point(254, 96)
        Me.lciURL.Name = "lciURL"
        Me.lciURL.Size = New System.Drawing.Size(209, 24)
        Me.lciURL.Text = "lciURL"
        Me.lciURL.TextSize = New System.Drawing.Size(118, 13)
        '
        'txtDAT_Linea1
        '
        Me.txtDAT_Linea1.Control = Me.txtUsoCFDI
        Me.txtDAT_Linea1.CustomizationFormText = "Tipo Doc"
        Me.txtDAT_Linea1.Location = New System.Drawing.Point(491, 96)
        Me.txtDAT_Linea1.Name = "txtDAT_Linea1"
        Me.txtDAT_Linea1.Size = New System.Drawing.Size(235, 24)
        Me.txtDAT_Linea1.Text = "Tipo Doc"
        Me.txtDAT_Linea1.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciObservacionesMarco2
        '
        Me.lciObservacionesMarco2.Control = Me.txtObservacionesMarco2
        Me.lciObservacionesMarco2.CustomizationFormText = "lciObservacionesMarco2"
        Me.lciObservacionesMarco2.Location = New System.Drawing.Point(254, 120)
        Me.lciObservacionesMarco2.Name = "lciObservacionesMarco2"
        Me.lciObservacionesMarco2.Size = New System.Drawing.Size(209, 24)
        Me.lciObservacionesMarco2.Text = "lciObservacionesMarco2"
        Me.lciObservacionesMarco2.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciObservacionesMarco1
        '
        Me.lciObservacionesMarco1.Control = Me.txtObservacionesMarco1
        Me.lciObservacionesMarco1.CustomizationFormText = "lciObservacionesMarco1"
        Me.lciObservacionesMarco1.Location = New System.Drawing.Point(491, 120)
        Me.lciObservacionesMarco1.Name = "lciObservacionesMarco1"
        Me.lciObservacionesMarco1.Size = New System.Drawing.Size(235, 24)
        Me.lciObservacionesMarco1.Text = "lciObservacionesMarco1"
        Me.lciObservacionesMarco1.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciLocalidad
        '
        Me.lciLocalidad.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lciLocalidad.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciLocalidad.AppearanceItemCaption.Options.UseFont = True
        Me.lciLocalidad.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciLocalidad.Control = Me.txtImporteMTO
        Me.lciLocalidad.CustomizationFormText = "One Time Discount :"
        Me.lciLocalidad.Location = New System.Drawing.Point(466, 265)
        Me.lciLocalidad.Name = "lciLocalidad"
        Me.lciLocalidad.Size = New System.Drawing.Size(260, 25)
        Me.lciLocalidad.Text = "Descuento"
        Me.lciLocalidad.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciCalle
        '
        Me.lciCalle.AllowHotTrack = False
        Me.lciCalle.CustomizationFormText = "lciCalle"
        Me.lciCalle.Location = New System.Drawing.Point(0, 192)
        Me.lciCalle.Name = "lciCalle"
        Me.lciCalle.Size = New System.Drawing.Size(726, 73)
        Me.lciCalle.Text = "lciCalle"
        Me.lciCalle.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPais
        '
        Me.lciPais.AllowHotTrack = False
        Me.lciPais.CustomizationFormText = "lciPais"
        Me.lciPais.Location = New System.Drawing.Point(0, 339)
        Me.lciPais.Name = "lciPais"
        Me.lciPais.Size = New System.Drawing.Size(726, 27)
        Me.lciPais.Text = "lciPais"
        Me.lciPais.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCP
        '
        Me.lciCP.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lciCP.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciCP.AppearanceItemCaption.Options.UseFont = True
        Me.lciCP.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCP.Control = Me.txtImporteOPC
        Me.lciCP.CustomizationFormText = "Terminos Operación"
        Me.lciCP.Location = New System.Drawing.Point(466, 290)
        Me.lciCP.Name = "lciCP"
        Me.lciCP.Size = New System.Drawing.Size(187, 25)
        Me.lciCP.Text = "Terminos Operación"
        Me.lciCP.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciColonia
        '
        Me.lciColonia.AllowHotTrack = False
        Me.lciColonia.CustomizationFormText = "lciColonia"
        Me.lciColonia.Location = New System.Drawing.Point(653, 290)
        Me.lciColonia.Name = "lciColonia"
        Me.lciColonia.Size = New System.Drawing.Size(73, 25)
        Me.lciColonia.Text = "lciColonia"
        Me.lciColonia.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciImporteOPC
        '
        Me.lciImporteOPC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lciImporteOPC.AppearanceItemCaption.Options.UseFont = True
        Me.lciImporteOPC.Control = Me.txtMargenFactOPC
        Me.lciImporteOPC.CustomizationFormText = "lciImporteOPC"
        Me.lciImporteOPC.Location = New System.Drawing.Point(0, 315)
        Me.lciImporteOPC.Name = "lciImporteOPC"
        Me.lciImporteOPC.Size = New System.Drawing.Size(726, 24)
        Me.lciImporteOPC.Text = "lciImporteOPC"
        Me.lciImporteOPC.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciReferencia
        '
        Me.lciReferencia.AllowHotTrack = False
        Me.lciReferencia.CustomizationFormText = "lciReferencia"
        Me.lciReferencia.Location = New System.Drawing.Point(227, 96)
        Me.lciReferencia.Name = "lciReferencia"
        Me.lciReferencia.Size = New System.Drawing.Size(27, 24)
        Me.lciReferencia.Text = "lciReferencia"
        Me.lciReferencia.TextSize = New System.Drawing.Size(0, 0)
        '
        'empReferencia
        '
        Me.empReferencia.AllowHotTrack = False
        Me.empReferencia.CustomizationFormText = "empReferencia"
        Me.empReferencia.Location = New System.Drawing.Point(463, 96)
        Me.empReferencia.Name = "empReferencia"
        Me.empReferencia.Size = New System.Drawing.Size(28, 24)
        Me.empReferencia.Text = "empReferencia"
        Me.empReferencia.TextSize = New System.Drawing.Size(0, 0)
        '
        'eciQueCambiaCalle
        '
        Me.eciQueCambiaCalle.AllowHotTrack = False
        Me.eciQueCambiaCalle.CustomizationFormText = "eciQueCambiaCalle"
        Me.eciQueCambiaCalle.Location = New System.Drawing.Point(227, 120)
        Me.eciQueCambiaCalle.Name = "eciQueCambiaCalle"
        Me.eciQueCambiaCalle.Size = New System.Drawing.Size(27, 24)
        Me.eciQueCambiaCalle.Text = "eciQueCambiaCalle"
        Me.eciQueCambiaCalle.TextSize = New System.Drawing.Size(0, 0)
        '
        'eciSCambiaCalle
        '
        Me.eciSCambiaCalle.AllowHotTrack = False
        Me.eciSCambiaCalle.CustomizationFormText = "eciSCambiaCalle"
        Me.eciSCambiaCalle.Location = New System.Drawing.Point(463, 120)
        Me.eciSCambiaCalle.Name = "eciSCambiaCalle"
        Me.eciSCambiaCalle.Size = New System.Drawing.Size(28, 24)
        Me.eciSCambiaCalle.Text = "eciSCambiaCalle"
        Me.eciSCambiaCalle.TextSize = New System.Drawing.Size(0, 0)
        '
        'eciNumCambiaCalle
        '
        Me.eciNumCambiaCalle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.eciNumCambiaCalle.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.eciNumCambiaCalle.AppearanceItemCaption.Options.UseFont = True
        Me.eciNumCambiaCalle.AppearanceItemCaption.Options.UseForeColor = True
        Me.eciNumCambiaCalle.Control = Me.cboTerminoOperacion
        Me.eciNumCambiaCalle.CustomizationFormText = "Forma de Pago"
        Me.eciNumCambiaCalle.Location = New System.Drawing.Point(0, 265)
        Me.eciNumCambiaCalle.Name = "eciNumCambiaCalle"
        Me.eciNumCambiaCalle.Size = New System.Drawing.Size(466, 25)
        Me.eciNumCambiaCalle.Text = "Forma de Pago"
        Me.eciNumCambiaCalle.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciMoneda
        '
        Me.lciMoneda.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lciMoneda.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciMoneda.AppearanceItemCaption.Options.UseFont = True
        Me.lciMoneda.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMoneda.Control = Me.cboTiempoEntrega
        Me.lciMoneda.CustomizationFormText = "Metodo Pago"
        Me.lciMoneda.Location = New System.Drawing.Point(0, 290)
        Me.lciMoneda.Name = "lciMoneda"
        Me.lciMoneda.Size = New System.Drawing.Size(466, 25)
        Me.lciMoneda.Text = "Metodo Pago"
        Me.lciMoneda.TextSize = New System.Drawing.Size(118, 13)
        '
        'txtVEN_Linea1
        '
        Me.txtVEN_Linea1.Control = Me.txtNumeroExtMTO
        Me.txtVEN_Linea1.CustomizationFormText = "Fec"
        Me.txtVEN_Linea1.Location = New System.Drawing.Point(0, 24)
        Me.txtVEN_Linea1.Name = "txtVEN_Linea1"
        Me.txtVEN_Linea1.Size = New System.Drawing.Size(726, 24)
        Me.txtVEN_Linea1.Text = "Fec"
        Me.txtVEN_Linea1.TextSize = New System.Drawing.Size(118, 13)
        '
        'txtMPG_Linea1
        '
        Me.txtMPG_Linea1.Control = Me.txtMoneda
        Me.txtMPG_Linea1.CustomizationFormText = "txtMPG_Linea1"
        Me.txtMPG_Linea1.Location = New System.Drawing.Point(0, 144)
        Me.txtMPG_Linea1.Name = "txtMPG_Linea1"
        Me.txtMPG_Linea1.Size = New System.Drawing.Size(174, 24)
        Me.txtMPG_Linea1.Text = "Direccion ALT"
        Me.txtMPG_Linea1.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciObserMarco1
        '
        Me.lciObserMarco1.Control = Me.txtTipoCambio
        Me.lciObserMarco1.CustomizationFormText = "lciObserMarco1"
        Me.lciObserMarco1.Location = New System.Drawing.Point(257, 144)
        Me.lciObserMarco1.Name = "lciObserMarco1"
        Me.lciObserMarco1.Size = New System.Drawing.Size(208, 24)
        Me.lciObserMarco1.Text = "lciObserMarco1"
        Me.lciObserMarco1.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciObserMarco2
        '
        Me.lciObserMarco2.Control = Me.txtCondiCred
        Me.lciObserMarco2.CustomizationFormText = "lciObserMarco2"
        Me.lciObserMarco2.Location = New System.Drawing.Point(493, 144)
        Me.lciObserMarco2.Name = "lciObserMarco2"
        Me.lciObserMarco2.Size = New System.Drawing.Size(233, 24)
        Me.lciObserMarco2.Text = "lciObserMarco2"
        Me.lciObserMarco2.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciObserMarco3
        '
        Me.lciObserMarco3.Control = Me.txtObservacionesMTO
        Me.lciObserMarco3.CustomizationFormText = "lciObserMarco3"
        Me.lciObserMarco3.Location = New System.Drawing.Point(0, 168)
        Me.lciObserMarco3.Name = "lciObserMarco3"
        Me.lciObserMarco3.Size = New System.Drawing.Size(726, 24)
        Me.lciObserMarco3.Text = "lciObserMarco3"
        Me.lciObserMarco3.TextSize = New System.Drawing.Size(118, 13)
        '
        'esp
        '
        Me.esp.AllowHotTrack = False
        Me.esp.CustomizationFormText = "esp"
        Me.esp.Location = New System.Drawing.Point(174, 144)
        Me.esp.Name = "esp"
        Me.esp.Size = New System.Drawing.Size(83, 24)
        Me.esp.Text = "esp"
        Me.esp.TextSize = New System.Drawing.Size(0, 0)
        '
        'esp2
        '
        Me.esp2.AllowHotTrack = False
        Me.esp2.CustomizationFormText = "esp2"
        Me.esp2.Location = New System.Drawing.Point(465, 144)
        Me.esp2.Name = "esp2"
        Me.esp2.Size = New System.Drawing.Size(28, 24)
        Me.esp2.Text = "esp2"
        Me.esp2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciObserMTO
        '
        Me.lciObserMTO.Control = Me.txtDireccionALT
        Me.lciObserMTO.CustomizationFormText = "lciObserMTO"
        Me.lciObserMTO.Location = New System.Drawing.Point(552, 0)
        Me.lciObserMTO.Name = "lciObserMTO"
        Me.lciObserMTO.Size = New System.Drawing.Size(174, 24)
        Me.lciObserMTO.Text = "lciObserMTO"
        Me.lciObserMTO.TextSize = New System.Drawing.Size(118, 13)
        '
        'gcMain
        '
        Me.gcMain.Controls.Add(Me.btnNO)
        Me.gcMain.Controls.Add(Me.btnEditarMaster)
        Me.gcMain.Controls.Add(Me.txtBuscaRFC)
        Me.gcMain.Location = New System.Drawing.Point(220, 143)
        Me.gcMain.Name = "gcMain"
        Me.gcMain.Size = New System.Drawing.Size(310, 113)
        Me.gcMain.TabIndex = 2
        Me.gcMain.Text = "Escriba RFC o Nombre de la Razon Social, seguido de F4"
        '
        'btnNO
        '
        Me.btnNO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNO.Location = New System.Drawing.Point(188, 70)
        Me.btnNO.Name = "btnNO"
        Me.btnNO.Size = New System.Drawing.Size(104, 30)
        Me.btnNO.TabIndex = 5
        Me.btnNO.Text = "&No Proceder"
        '
        'btnEditarMaster
        '
        Me.btnEditarMaster.Location = New System.Drawing.Point(78, 70)
        Me.btnEditarMaster.Name = "btnEditarMaster"
        Me.btnEditarMaster.Size = New System.Drawing.Size(104, 30)
        Me.btnEditarMaster.TabIndex = 4
        Me.btnEditarMaster.Text = "Editar &Maestro"
        '
        'txtBuscaRFC
        '
        Me.txtBuscaRFC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscaRFC.Location = New System.Drawing.Point(18, 28)
        Me.txtBuscaRFC.MenuManager = Me.bmToolBar
        Me.txtBuscaRFC.Name = "txtBuscaRFC"
        Me.txtBuscaRFC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRFC.Properties.Appearance.Options.UseFont = True
        Me.txtBuscaRFC.Size = New System.Drawing.Size(274, 26)
        Me.txtBuscaRFC.TabIndex = 3
        '
        'tcMain
        '
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Location = New System.Drawing.Point(0, 65)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedTabPage = Me.tpEditar
        Me.tcMain.Size = New System.Drawing.Size(752, 414)
        Me.tcMain.TabIndex = 1
        Me.tcMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpEditar, Me.tpDetalles})
        '
        'tpEditar
        '
        Me.tpEditar.Controls.Add(Me.gcMain)
        Me.tpEditar.Name = "tpEditar"
        Me.tpEditar.Size = New System.Drawing.Size(746, 386)
        Me.tpEditar.Text = "Buscar"
        '
        'tpDetalles
        '
        Me.tpDetalles.Controls.Add(Me.lcMain)
        Me.tpDetalles.Name = "tpDetalles"
        Me.tpDetalles.PageEnabled = False
        Me.tpDetalles.Size = New System.Drawing.Size(746, 386)
        Me.tpDetalles.Text = "Detalles"
        '
        'xFEC500510
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnNO
        Me.ClientSize = New System.Drawing.Size(752, 508)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.bdcLeft)
        Me.Controls.Add(Me.bdcRight)
        Me.Controls.Add(Me.bdcBottom)
        Me.Controls.Add(Me.bdcTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC500510"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar archivo TXT para Electronic Banking"
        CType(Me.bmToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcMain.ResumeLayout(False)
        CType(Me.txtDireccionALT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacionesMTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCondiCred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMargenFactOPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteOPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteMTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacionesMarco1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacionesMarco2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacionesMarco3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCondiciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumCtaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCambiaCalleKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroExtMTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroIntMTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eciQTxtColonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFOP_Linea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUsoCFDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTiempoEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCondiciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDAT_Linea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacionesMarco2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacionesMarco1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLocalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciColonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImporteOPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.empReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eciQueCambiaCalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eciSCambiaCalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eciNumCambiaCalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMoneda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVEN_Linea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPG_Linea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObserMarco1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObserMarco2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObserMarco3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObserMTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcMain.ResumeLayout(False)
        CType(Me.txtBuscaRFC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMain.ResumeLayout(False)
        Me.tpEditar.ResumeLayout(False)
        Me.tpDetalles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bmToolBar As DevExpress.XtraBars.BarManager
    Friend WithEvents bToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents bStatus As DevExpress.XtraBars.Bar
    Friend WithEvents bdcTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bdcBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bdcLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bdcRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents lcMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCambiaCalleKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumeroExtMTO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumeroIntMTO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcgMain As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciRFC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtVEN_Linea1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents eciQTxtColonia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtFOP_Linea1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacionesMarco3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUsoCFDI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCondiciones As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumCtaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciUsoCFDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTiempoEntrega As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCondiciones As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDAT_Linea1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciURL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObservacionesMarco1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacionesMarco2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciObservacionesMarco2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObservacionesMarco1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtImporteMTO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciLocalidad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCalle As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPais As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtImporteOPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMargenFactOPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciColonia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciImporteOPC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tblbtnProcessText As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents lciReferencia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents empReferencia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents eciQueCambiaCalle As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents eciSCambiaCalle As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gcMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBuscaRFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEditarMaster As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tcMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpDetalles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpEditar As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnNO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bsiInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiRecordMode As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiModifiedMode As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiMessages As DevExpress.XtraBars.BarStaticItem
    Public WithEvents SmallImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents cboTerminoOperacion As System.Windows.Forms.ComboBox
    Friend WithEvents eciNumCambiaCalle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboTiempoEntrega As System.Windows.Forms.ComboBox
    Friend WithEvents lciMoneda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObservacionesMTO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCondiCred As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipoCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMoneda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMPG_Linea1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObserMarco1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObserMarco2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObserMarco3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esp As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esp2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtDireccionALT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciObserMTO As DevExpress.XtraLayout.LayoutControlItem
End Class
