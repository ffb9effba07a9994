<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC250011
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC250011))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem87 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem88 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem89 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem91 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem92 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem93 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem83 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem90 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem76 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem94 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem95 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.StatusBarInformation = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnConceptosCancelar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnCloseAlarm = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnCancel = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.barImpresora = New DevExpress.XtraBars.BarStaticItem()
        Me.btnPrint = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barRepositorySpinEdit1 = New DevExpress.XtraBars.BarEditItem()
        Me.repositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox8 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkDirigido = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCorregido = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMensaje = New LORVAVEX.MINETRA.WinForms.HTMLEditor()
        Me.chkEstado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsAnnulled = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.txtFrom = New DevExpress.XtraEditors.TextEdit()
        Me.txtTo = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpSerie = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkNoUsada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkDirigido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCorregido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsAnnulled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoUsada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Version = "Version 2.2 29/Febrero/2016"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Successful-48.png")
        Me.ImageCollection1.Images.SetKeyName(1, "add-2-48.png")
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "SaveChangeHS.png")
        Me.ImageCollection2.Images.SetKeyName(1, "Successful-48.png")
        Me.ImageCollection2.Images.SetKeyName(2, "SaveChangeHS.png")
        Me.ImageCollection2.Images.SetKeyName(3, "SaveChangeHS.png")
        Me.ImageCollection2.Images.SetKeyName(4, "PrinterHS.png")
        Me.ImageCollection2.Images.SetKeyName(5, "mail-send-receive-6.png")
        Me.ImageCollection2.Images.SetKeyName(6, "Sendmail.png")
        Me.ImageCollection2.Images.SetKeyName(7, "add-2-48.png")
        Me.ImageCollection2.Images.SetKeyName(8, "CancelAdd.png")
        Me.ImageCollection2.Images.SetKeyName(9, "pencil.png")
        Me.ImageCollection2.Images.SetKeyName(10, "cancel edition.png")
        Me.ImageCollection2.Images.SetKeyName(11, "cancel.png")
        Me.ImageCollection2.Images.SetKeyName(12, "DeleteHS.png")
        Me.ImageCollection2.Images.SetKeyName(13, "DeleteOK.png")
        Me.ImageCollection2.Images.SetKeyName(14, "Actividades.png")
        Me.ImageCollection2.Images.SetKeyName(15, "AgregarActividadHS.png")
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barImpresora, Me.btnPrint, Me.StatusBarInformation, Me.btnCancel, Me.barRepositorySpinEdit1, Me.BarEditItem2, Me.BarButtonItem3, Me.btnConceptosCancelar, Me.btnSave, Me.btnCloseAlarm})
        Me.BarManager1.LargeImages = Me.ImageCollection2
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 30
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.repositoryItemSpinEdit2, Me.RepositoryItemComboBox8})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Menú principal"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusBarInformation)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Menú principal"
        '
        'StatusBarInformation
        '
        Me.StatusBarInformation.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusBarInformation.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.StatusBarInformation.Caption = "Descripción general del sistema."
        Me.StatusBarInformation.Id = 2
        Me.StatusBarInformation.ImageOptions.ImageIndex = 1
        Me.StatusBarInformation.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBarInformation.ItemAppearance.Normal.Options.UseFont = True
        Me.StatusBarInformation.Name = "StatusBarInformation"
        Me.StatusBarInformation.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusBarInformation.Size = New System.Drawing.Size(32, 0)
        Me.StatusBarInformation.TextAlignment = System.Drawing.StringAlignment.Center
        Me.StatusBarInformation.Width = 32
        '
        'Bar3
        '
        Me.Bar3.BarName = "Personalizada 2"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 1
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnConceptosCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCloseAlarm), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCancel)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Personalizada 2"
        '
        'btnConceptosCancelar
        '
        Me.btnConceptosCancelar.Caption = "Cancelar"
        Me.btnConceptosCancelar.Id = 26
        Me.btnConceptosCancelar.ImageOptions.LargeImageIndex = 1
        Me.btnConceptosCancelar.Name = "btnConceptosCancelar"
        ToolTipTitleItem1.Text = "Cancelar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Permite ver la presentación preliminar del reporte antes de presentarlo desde la" &
    " opción general."
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem87)
        SuperToolTip1.Items.Add(ToolTipTitleItem7)
        Me.btnConceptosCancelar.SuperTip = SuperToolTip1
        '
        'btnCloseAlarm
        '
        Me.btnCloseAlarm.Caption = "Refresh Data Grid"
        Me.btnCloseAlarm.Id = 29
        Me.btnCloseAlarm.ImageOptions.LargeImageIndex = 4
        Me.btnCloseAlarm.Name = "btnCloseAlarm"
        ToolTipTitleItem5.Text = "Refresh Data Grid"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Actualizacion de datos del Grid"
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem7)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem88)
        SuperToolTip3.Items.Add(ToolTipTitleItem13)
        Me.btnCloseAlarm.SuperTip = SuperToolTip3
        '
        'btnCancel
        '
        Me.btnCancel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnCancel.Caption = "Cerrar"
        Me.btnCancel.Id = 16
        Me.btnCancel.ImageOptions.LargeImageIndex = 3
        Me.btnCancel.Name = "btnCancel"
        ToolTipTitleItem2.Text = "Cerrar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Permite cerrar la ventana sin guardar los cambios."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.btnCancel.SuperTip = SuperToolTip2
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(774, 89)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 544)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(774, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 89)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 455)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(774, 89)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 455)
        '
        'barImpresora
        '
        Me.barImpresora.Caption = "Impresora"
        Me.barImpresora.Id = 0
        Me.barImpresora.ImageOptions.LargeImageIndex = 0
        Me.barImpresora.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barImpresora.ItemAppearance.Normal.Options.UseFont = True
        Me.barImpresora.Name = "barImpresora"
        Me.barImpresora.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.barImpresora.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Id = 1
        Me.btnPrint.ImageOptions.LargeImageIndex = 0
        Me.btnPrint.Name = "btnPrint"
        '
        'barRepositorySpinEdit1
        '
        Me.barRepositorySpinEdit1.Caption = "Porc. Impto."
        Me.barRepositorySpinEdit1.Edit = Me.repositoryItemSpinEdit2
        Me.barRepositorySpinEdit1.EditWidth = 75
        Me.barRepositorySpinEdit1.Id = 21
        Me.barRepositorySpinEdit1.Name = "barRepositorySpinEdit1"
        Me.barRepositorySpinEdit1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'repositoryItemSpinEdit2
        '
        Me.repositoryItemSpinEdit2.AutoHeight = False
        Me.repositoryItemSpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repositoryItemSpinEdit2.Name = "repositoryItemSpinEdit2"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Impresoras"
        Me.BarEditItem2.Edit = Me.RepositoryItemComboBox8
        Me.BarEditItem2.EditWidth = 100
        Me.BarEditItem2.Id = 22
        Me.BarEditItem2.Name = "BarEditItem2"
        Me.BarEditItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemComboBox8
        '
        Me.RepositoryItemComboBox8.AutoHeight = False
        Me.RepositoryItemComboBox8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox8.Items.AddRange(New Object() {"Setting", "Refresh", "Help", "Print", "Close", "Add", "Accept", "Save", "Insert", "Cancel", "Edit", "Delete"})
        Me.RepositoryItemComboBox8.Name = "RepositoryItemComboBox8"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Imprimir"
        Me.BarButtonItem3.Id = 23
        Me.BarButtonItem3.ImageOptions.ImageIndex = 0
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Refresh Data Grid"
        Me.btnSave.Id = 27
        Me.btnSave.Name = "btnSave"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.MaxLength = 50
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkDirigido)
        Me.LayoutControl1.Controls.Add(Me.chkCorregido)
        Me.LayoutControl1.Controls.Add(Me.txtMensaje)
        Me.LayoutControl1.Controls.Add(Me.chkEstado)
        Me.LayoutControl1.Controls.Add(Me.chkIsAnnulled)
        Me.LayoutControl1.Controls.Add(Me.txtSubject)
        Me.LayoutControl1.Controls.Add(Me.txtFrom)
        Me.LayoutControl1.Controls.Add(Me.txtTo)
        Me.LayoutControl1.Controls.Add(Me.LookUpSerie)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup5
        Me.LayoutControl1.Size = New System.Drawing.Size(774, 428)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkDirigido
        '
        Me.chkDirigido.Location = New System.Drawing.Point(497, 108)
        Me.chkDirigido.MenuManager = Me.BarManager1
        Me.chkDirigido.Name = "chkDirigido"
        Me.chkDirigido.Properties.Caption = "Dirigido"
        Me.chkDirigido.Size = New System.Drawing.Size(265, 19)
        Me.chkDirigido.StyleController = Me.LayoutControl1
        Me.chkDirigido.TabIndex = 12
        '
        'chkCorregido
        '
        Me.chkCorregido.Location = New System.Drawing.Point(324, 108)
        Me.chkCorregido.MenuManager = Me.BarManager1
        Me.chkCorregido.Name = "chkCorregido"
        Me.chkCorregido.Properties.Caption = "Corregido"
        Me.chkCorregido.Size = New System.Drawing.Size(169, 19)
        Me.chkCorregido.StyleController = Me.LayoutControl1
        ToolTipTitleItem6.Text = "Corregido"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Permite determinar si el mismo tiene cuenta de costo desviado."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem12)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem89)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.chkCorregido.SuperTip = SuperToolTip6
        Me.chkCorregido.TabIndex = 11
        '
        'txtMensaje
        '
        Me.txtMensaje.BodyBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMensaje.BodyInnerHTML = Nothing
        Me.txtMensaje.BodyInnerText = Nothing
        Me.txtMensaje.Document = Nothing
        Me.txtMensaje.Location = New System.Drawing.Point(24, 161)
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.Size = New System.Drawing.Size(726, 243)
        Me.txtMensaje.TabIndex = 10
        '
        'chkEstado
        '
        Me.chkEstado.Location = New System.Drawing.Point(153, 108)
        Me.chkEstado.MenuManager = Me.BarManager1
        Me.chkEstado.Name = "chkEstado"
        Me.chkEstado.Properties.Caption = "Estado"
        Me.chkEstado.Size = New System.Drawing.Size(167, 19)
        Me.chkEstado.StyleController = Me.LayoutControl1
        ToolTipTitleItem10.Text = "Estado"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Cuando el estado se encuentra Activo el Sustento Adicional estará disponible de o" &
    "tro modo no."
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip4.Items.Add(ToolTipTitleItem10)
        SuperToolTip4.Items.Add(ToolTipItem14)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem91)
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        Me.chkEstado.SuperTip = SuperToolTip4
        Me.chkEstado.TabIndex = 9
        '
        'chkIsAnnulled
        '
        Me.chkIsAnnulled.Location = New System.Drawing.Point(12, 108)
        Me.chkIsAnnulled.MenuManager = Me.BarManager1
        Me.chkIsAnnulled.Name = "chkIsAnnulled"
        Me.chkIsAnnulled.Properties.Caption = "Anulado"
        Me.chkIsAnnulled.Size = New System.Drawing.Size(137, 19)
        Me.chkIsAnnulled.StyleController = Me.LayoutControl1
        ToolTipTitleItem22.Text = "Anulado"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Permite verificar si el documento se encentra anulado"
        ToolTipTitleItem15.LeftIndent = 6
        ToolTipTitleItem15.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip8.Items.Add(ToolTipTitleItem22)
        SuperToolTip8.Items.Add(ToolTipItem21)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem92)
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        Me.chkIsAnnulled.SuperTip = SuperToolTip8
        Me.chkIsAnnulled.TabIndex = 8
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(131, 84)
        Me.txtSubject.MenuManager = Me.BarManager1
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Properties.MaxLength = 200
        Me.txtSubject.Size = New System.Drawing.Size(631, 20)
        Me.txtSubject.StyleController = Me.LayoutControl1
        ToolTipTitleItem23.Text = "Descripción del Concepto"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Permite definir la descripción del concepto."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip9.Items.Add(ToolTipTitleItem23)
        SuperToolTip9.Items.Add(ToolTipItem22)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem93)
        SuperToolTip9.Items.Add(ToolTipTitleItem20)
        Me.txtSubject.SuperTip = SuperToolTip9
        Me.txtSubject.TabIndex = 7
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(131, 60)
        Me.txtFrom.MenuManager = Me.BarManager1
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrom.Properties.Appearance.Options.UseFont = True
        Me.txtFrom.Properties.MaxLength = 80
        Me.txtFrom.Size = New System.Drawing.Size(631, 20)
        Me.txtFrom.StyleController = Me.LayoutControl1
        ToolTipTitleItem21.Text = "From"
        ToolTipItem83.LeftIndent = 6
        ToolTipItem83.Text = "Permite saber al receptor de quien viene el mensaje recibido por email"
        ToolTipTitleItem76.LeftIndent = 6
        ToolTipTitleItem76.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip44.Items.Add(ToolTipTitleItem21)
        SuperToolTip44.Items.Add(ToolTipItem83)
        SuperToolTip44.Items.Add(ToolTipSeparatorItem90)
        SuperToolTip44.Items.Add(ToolTipTitleItem76)
        Me.txtFrom.SuperTip = SuperToolTip44
        Me.txtFrom.TabIndex = 6
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(131, 36)
        Me.txtTo.MenuManager = Me.BarManager1
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Properties.MaxLength = 50
        Me.txtTo.Size = New System.Drawing.Size(631, 20)
        Me.txtTo.StyleController = Me.LayoutControl1
        ToolTipTitleItem27.Text = "Mail Receptor"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Permite ingresar el mail del receptor a quien se envia el mensaje"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip7.Items.Add(ToolTipTitleItem27)
        SuperToolTip7.Items.Add(ToolTipItem15)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem94)
        SuperToolTip7.Items.Add(ToolTipTitleItem16)
        Me.txtTo.SuperTip = SuperToolTip7
        Me.txtTo.TabIndex = 5
        '
        'LookUpSerie
        '
        Me.LookUpSerie.Location = New System.Drawing.Point(131, 12)
        Me.LookUpSerie.MenuManager = Me.BarManager1
        Me.LookUpSerie.Name = "LookUpSerie"
        Me.LookUpSerie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.LookUpSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpSerie.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PKID", "ID:"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nombre", "Nombre:")})
        Me.LookUpSerie.Properties.NullText = "Entidad Financiera"
        Me.LookUpSerie.Size = New System.Drawing.Size(631, 20)
        Me.LookUpSerie.StyleController = Me.LayoutControl1
        ToolTipTitleItem24.Text = "Tipo de Comprobante"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Permite ingresar el tipo de comprobante electrónico a quien se envia email"
        ToolTipTitleItem25.LeftIndent = 6
        ToolTipTitleItem25.Text = "<b><href=>F1 Presione F1 para visualizar la ayuda.</href></b>"
        SuperToolTip10.Items.Add(ToolTipTitleItem24)
        SuperToolTip10.Items.Add(ToolTipItem23)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem95)
        SuperToolTip10.Items.Add(ToolTipTitleItem25)
        Me.LookUpSerie.SuperTip = SuperToolTip10
        Me.LookUpSerie.TabIndex = 4
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem1, Me.chkNoUsada, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlGroup6, Me.LayoutControlItem11, Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(774, 428)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.LookUpSerie
        Me.LayoutControlItem5.CustomizationFormText = "Tipo de Comprobante"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem25"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem5.Text = "Tipo de Comprobante"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem10.Control = Me.txtTo
        Me.LayoutControlItem10.CustomizationFormText = "Correo Electrónico del Receptor"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem26"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem10.Text = "Correo Electrónico del Receptor"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.txtFrom
        Me.LayoutControlItem1.CustomizationFormText = "Correo Electrónico del Emisor"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem24"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem1.Text = "Correo Electrónico del Emisor"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(117, 13)
        '
        'chkNoUsada
        '
        Me.chkNoUsada.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoUsada.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.chkNoUsada.AppearanceItemCaption.Options.UseFont = True
        Me.chkNoUsada.AppearanceItemCaption.Options.UseForeColor = True
        Me.chkNoUsada.Control = Me.txtSubject
        Me.chkNoUsada.CustomizationFormText = "No Usada         "
        Me.chkNoUsada.Location = New System.Drawing.Point(0, 72)
        Me.chkNoUsada.Name = "chkNoUsada"
        Me.chkNoUsada.Size = New System.Drawing.Size(754, 24)
        Me.chkNoUsada.Text = "No Usada         "
        Me.chkNoUsada.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkIsAnnulled
        Me.LayoutControlItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "EmptySpaceItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(141, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkEstado
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem67"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(141, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem67"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Mensaje"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(754, 289)
        Me.LayoutControlGroup6.Text = "Mensaje"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMensaje
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem17"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(730, 247)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkCorregido
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(312, 96)
        Me.LayoutControlItem11.Name = "LayoutControlItem68"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(173, 23)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkDirigido
        Me.LayoutControlItem6.Location = New System.Drawing.Point(485, 96)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(269, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'xFEC250011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "xFEC250011"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkDirigido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCorregido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsAnnulled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoUsada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBarInformation As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnConceptosCancelar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnCancel As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barImpresora As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barRepositorySpinEdit1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox8 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookUpSerie As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNoUsada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkEstado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIsAnnulled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMensaje As LORVAVEX.MINETRA.WinForms.HTMLEditor
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkCorregido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCloseAlarm As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents chkDirigido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
