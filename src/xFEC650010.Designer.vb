<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC650010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC650010))
        Me.GridControlFiles_ = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFiles_ = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ID_ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Nombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProcesado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColOperationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColComprobanteID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFileEncabezado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIsProcessed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager_ = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarBtn_ActivarMonitoreo = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarBtn_DetenerMonitoreo = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarBtn_Inbox = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem_Status = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection_ = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit_OutboxPath = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit_InBoxPath = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.GridControlFiles_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFiles_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEdit_OutboxPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit_InBoxPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 488)
        Me.StatusMinetraXtraStatusBar.Version = "3.3.0"
        '
        'GridControlFiles_
        '
        Me.GridControlFiles_.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlFiles_.Location = New System.Drawing.Point(0, 130)
        Me.GridControlFiles_.MainView = Me.GridViewFiles_
        Me.GridControlFiles_.Name = "GridControlFiles_"
        Me.GridControlFiles_.Size = New System.Drawing.Size(774, 358)
        Me.GridControlFiles_.TabIndex = 6
        Me.GridControlFiles_.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFiles_})
        '
        'GridViewFiles_
        '
        Me.GridViewFiles_.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID_, Me.Nombre, Me.ColFecha, Me.ColProcesado, Me.ColOperationID, Me.ColComprobanteID, Me.ColFileEncabezado, Me.ColIsProcessed})
        Me.GridViewFiles_.GridControl = Me.GridControlFiles_
        Me.GridViewFiles_.Name = "GridViewFiles_"
        Me.GridViewFiles_.OptionsView.ShowGroupPanel = False
        '
        'ID_
        '
        Me.ID_.Caption = "ID"
        Me.ID_.FieldName = "Id"
        Me.ID_.Name = "ID_"
        Me.ID_.OptionsColumn.AllowEdit = False
        Me.ID_.OptionsColumn.ReadOnly = True
        '
        'Nombre
        '
        Me.Nombre.Caption = "Archivo Nombre"
        Me.Nombre.FieldName = "Archivo Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.OptionsColumn.AllowEdit = False
        Me.Nombre.OptionsColumn.ReadOnly = True
        Me.Nombre.Visible = True
        Me.Nombre.VisibleIndex = 0
        Me.Nombre.Width = 281
        '
        'ColFecha
        '
        Me.ColFecha.Caption = "Fecha"
        Me.ColFecha.FieldName = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Visible = True
        Me.ColFecha.VisibleIndex = 1
        '
        'ColProcesado
        '
        Me.ColProcesado.Caption = "Procesado"
        Me.ColProcesado.DisplayFormat.FormatString = "dd/MM/yyyy ssss (hh:mm tt)"
        Me.ColProcesado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColProcesado.FieldName = "FechaProcesado"
        Me.ColProcesado.Name = "ColProcesado"
        Me.ColProcesado.OptionsColumn.AllowEdit = False
        Me.ColProcesado.OptionsColumn.ReadOnly = True
        Me.ColProcesado.Visible = True
        Me.ColProcesado.VisibleIndex = 2
        Me.ColProcesado.Width = 70
        '
        'ColOperationID
        '
        Me.ColOperationID.Caption = "OperationID"
        Me.ColOperationID.FieldName = "OperationID"
        Me.ColOperationID.Name = "ColOperationID"
        Me.ColOperationID.OptionsColumn.AllowEdit = False
        Me.ColOperationID.OptionsColumn.ReadOnly = True
        Me.ColOperationID.Visible = True
        Me.ColOperationID.VisibleIndex = 3
        Me.ColOperationID.Width = 86
        '
        'ColComprobanteID
        '
        Me.ColComprobanteID.Caption = "ComprobanteID"
        Me.ColComprobanteID.FieldName = "ComprobanteID"
        Me.ColComprobanteID.Name = "ColComprobanteID"
        Me.ColComprobanteID.OptionsColumn.AllowEdit = False
        Me.ColComprobanteID.OptionsColumn.ReadOnly = True
        Me.ColComprobanteID.Visible = True
        Me.ColComprobanteID.VisibleIndex = 4
        Me.ColComprobanteID.Width = 86
        '
        'ColFileEncabezado
        '
        Me.ColFileEncabezado.Caption = "FileEncabezado"
        Me.ColFileEncabezado.FieldName = "FileEncabezado"
        Me.ColFileEncabezado.Name = "ColFileEncabezado"
        Me.ColFileEncabezado.OptionsColumn.AllowEdit = False
        Me.ColFileEncabezado.OptionsColumn.ReadOnly = True
        Me.ColFileEncabezado.Visible = True
        Me.ColFileEncabezado.VisibleIndex = 5
        Me.ColFileEncabezado.Width = 86
        '
        'ColIsProcessed
        '
        Me.ColIsProcessed.Caption = "IsProcessed"
        Me.ColIsProcessed.FieldName = "IsProcessed"
        Me.ColIsProcessed.Name = "ColIsProcessed"
        Me.ColIsProcessed.OptionsColumn.AllowEdit = False
        Me.ColIsProcessed.OptionsColumn.ReadOnly = True
        Me.ColIsProcessed.Visible = True
        Me.ColIsProcessed.VisibleIndex = 6
        Me.ColIsProcessed.Width = 54
        '
        'BarManager_
        '
        Me.BarManager_.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager_.DockControls.Add(Me.barDockControlTop)
        Me.BarManager_.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager_.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager_.DockControls.Add(Me.barDockControlRight)
        Me.BarManager_.Form = Me
        Me.BarManager_.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarBtn_ActivarMonitoreo, Me.BarBtn_DetenerMonitoreo, Me.BarBtn_Inbox, Me.BarStaticItem_Status})
        Me.BarManager_.LargeImages = Me.ImageCollection_
        Me.BarManager_.MaxItemId = 4
        Me.BarManager_.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtn_ActivarMonitoreo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtn_DetenerMonitoreo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtn_Inbox)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarBtn_ActivarMonitoreo
        '
        Me.BarBtn_ActivarMonitoreo.Caption = "Activar Monitoreo"
        Me.BarBtn_ActivarMonitoreo.Id = 0
        Me.BarBtn_ActivarMonitoreo.LargeImageIndex = 0
        Me.BarBtn_ActivarMonitoreo.Name = "BarBtn_ActivarMonitoreo"
        '
        'BarBtn_DetenerMonitoreo
        '
        Me.BarBtn_DetenerMonitoreo.Caption = "Desactivar Monitoreo"
        Me.BarBtn_DetenerMonitoreo.Id = 1
        Me.BarBtn_DetenerMonitoreo.LargeImageIndex = 1
        Me.BarBtn_DetenerMonitoreo.Name = "BarBtn_DetenerMonitoreo"
        '
        'BarBtn_Inbox
        '
        Me.BarBtn_Inbox.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarBtn_Inbox.Caption = "Cargar Archivos"
        Me.BarBtn_Inbox.Id = 2
        Me.BarBtn_Inbox.LargeImageIndex = 2
        Me.BarBtn_Inbox.Name = "BarBtn_Inbox"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem_Status)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'BarStaticItem_Status
        '
        Me.BarStaticItem_Status.Caption = "Status"
        Me.BarStaticItem_Status.Id = 3
        Me.BarStaticItem_Status.Name = "BarStaticItem_Status"
        Me.BarStaticItem_Status.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(774, 63)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 515)
        Me.barDockControlBottom.Size = New System.Drawing.Size(774, 29)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 63)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 452)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(774, 63)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 452)
        '
        'ImageCollection_
        '
        Me.ImageCollection_.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection_.ImageStream = CType(resources.GetObject("ImageCollection_.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection_.Images.SetKeyName(0, "scheduler.png")
        Me.ImageCollection_.Images.SetKeyName(1, "stop.png")
        Me.ImageCollection_.Images.SetKeyName(2, "new_email_32x32.png")
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TextEdit_OutboxPath)
        Me.PanelControl1.Controls.Add(Me.TextEdit_InBoxPath)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(774, 67)
        Me.PanelControl1.TabIndex = 15
        '
        'TextEdit_OutboxPath
        '
        Me.TextEdit_OutboxPath.Enabled = False
        Me.TextEdit_OutboxPath.Location = New System.Drawing.Point(120, 32)
        Me.TextEdit_OutboxPath.MenuManager = Me.BarManager_
        Me.TextEdit_OutboxPath.Name = "TextEdit_OutboxPath"
        Me.TextEdit_OutboxPath.Size = New System.Drawing.Size(552, 20)
        Me.TextEdit_OutboxPath.TabIndex = 3
        Me.TextEdit_OutboxPath.TabStop = False
        Me.TextEdit_OutboxPath.ToolTip = "Monitor Outbox Path"
        '
        'TextEdit_InBoxPath
        '
        Me.TextEdit_InBoxPath.Enabled = False
        Me.TextEdit_InBoxPath.Location = New System.Drawing.Point(120, 9)
        Me.TextEdit_InBoxPath.MenuManager = Me.BarManager_
        Me.TextEdit_InBoxPath.Name = "TextEdit_InBoxPath"
        Me.TextEdit_InBoxPath.Size = New System.Drawing.Size(552, 20)
        Me.TextEdit_InBoxPath.TabIndex = 2
        Me.TextEdit_InBoxPath.TabStop = False
        Me.TextEdit_InBoxPath.ToolTip = "Monitor Inbox Path"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Directorio de Output"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Directorio de Input"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Blue"
        '
        'xFEC650010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.GridControlFiles_)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "xFEC650010"
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.PanelControl1, 0)
        Me.Controls.SetChildIndex(Me.GridControlFiles_, 0)
        CType(Me.GridControlFiles_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFiles_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TextEdit_OutboxPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit_InBoxPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControlFiles_ As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFiles_ As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID_ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Nombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProcesado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComprobanteID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFileEncabezado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIsProcessed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager_ As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarBtn_ActivarMonitoreo As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarBtn_DetenerMonitoreo As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarBtn_Inbox As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem_Status As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollection_ As DevExpress.Utils.ImageCollection
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit_OutboxPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit_InBoxPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
