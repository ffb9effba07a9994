<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC960010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC960010))
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnHdrNumMovID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHdrDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHdrDocNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHdrUUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnHdrPeriodID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 14
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "IconoSICARES.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "14118.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "14329.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "14541.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "14912.bmp")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "eFacturas"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Acciones"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Nuevo"
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.LargeImageIndex = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem1.Text = "Nuevo"
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = "Crear una nueva partida contable"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione <b>F1</b> para obtener más ayuda"
        superToolTip1.Items.Add(ToolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem7)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonItem1.SuperTip = superToolTip1
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Modificar"
        Me.BarButtonItem2.Id = 10
        Me.BarButtonItem2.LargeImageIndex = 4
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem3.Text = "Modificar"
        toolTipItem9.LeftIndent = 6
        toolTipItem9.Text = "Modificar la partida elegida"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione <b>F1</b> para obtener más ayuda"
        superToolTip2.Items.Add(ToolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem9)
        superToolTip2.Items.Add(toolTipSeparatorItem2)
        superToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem2.SuperTip = superToolTip2
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Eliminar"
        Me.BarButtonItem3.Id = 11
        Me.BarButtonItem3.LargeImageIndex = 3
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem5.Text = "Eliminar"
        toolTipItem11.LeftIndent = 6
        toolTipItem11.Text = "Eliminar la partida elegida"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presione <b>F1</b> para obtener más ayuda"
        superToolTip3.Items.Add(ToolTipTitleItem5)
        superToolTip3.Items.Add(toolTipItem11)
        superToolTip3.Items.Add(toolTipSeparatorItem3)
        superToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem3.SuperTip = superToolTip3
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Opciones"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Movimientos"
        Me.BarButtonItem4.Id = 13
        Me.BarButtonItem4.LargeImageIndex = 5
        Me.BarButtonItem4.Name = "BarButtonItem4"
        ToolTipTitleItem7.Text = "Contabilizar"
        toolTipItem13.LeftIndent = 6
        toolTipItem13.Text = "Contabilizar la operación"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ""
        superToolTip7.Items.Add(ToolTipTitleItem7)
        superToolTip7.Items.Add(toolTipItem13)
        superToolTip7.Items.Add(toolTipSeparatorItem4)
        superToolTip7.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem4.SuperTip = superToolTip7
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "3842.bmp")
        Me.ImageCollection1.Images.SetKeyName(1, "14118.bmp")
        Me.ImageCollection1.Images.SetKeyName(2, "14329.bmp")
        Me.ImageCollection1.Images.SetKeyName(3, "14541.bmp")
        Me.ImageCollection1.Images.SetKeyName(4, "14912.bmp")
        Me.ImageCollection1.Images.SetKeyName(5, "66673.bmp")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(780, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnHdrNumMovID, Me.colHdrDisplayName, Me.colHdrDocNumber, Me.colHdrUUID, Me.ColumnHdrPeriodID})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupPanelText = "Libros"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'ColumnHdrNumMovID
        '
        Me.ColumnHdrNumMovID.Caption = "EFA_OperationID"
        Me.ColumnHdrNumMovID.FieldName = "EFA_OperationID"
        Me.ColumnHdrNumMovID.Name = "ColumnHdrNumMovID"
        '
        'colHdrDisplayName
        '
        Me.colHdrDisplayName.Caption = "EFA_ComprobanteFiscal"
        Me.colHdrDisplayName.FieldName = "EFA_ComprobanteFiscal"
        Me.colHdrDisplayName.Name = "colHdrDisplayName"
        Me.colHdrDisplayName.Visible = True
        Me.colHdrDisplayName.VisibleIndex = 0
        Me.colHdrDisplayName.Width = 89
        '
        'colHdrDocNumber
        '
        Me.colHdrDocNumber.Caption = "Documento"
        Me.colHdrDocNumber.FieldName = "EFA_DocumentoFiscal"
        Me.colHdrDocNumber.Name = "colHdrDocNumber"
        Me.colHdrDocNumber.Visible = True
        Me.colHdrDocNumber.VisibleIndex = 1
        Me.colHdrDocNumber.Width = 106
        '
        'colHdrUUID
        '
        Me.colHdrUUID.Caption = "Referencia"
        Me.colHdrUUID.FieldName = "EFA_Referencia"
        Me.colHdrUUID.Name = "colHdrUUID"
        Me.colHdrUUID.Visible = True
        Me.colHdrUUID.VisibleIndex = 2
        Me.colHdrUUID.Width = 105
        '
        'ColumnHdrPeriodID
        '
        Me.ColumnHdrPeriodID.Caption = "Numero de Operación"
        Me.ColumnHdrPeriodID.FieldName = "EFA_NumeroOperacion"
        Me.ColumnHdrPeriodID.Name = "ColumnHdrPeriodID"
        Me.ColumnHdrPeriodID.Visible = True
        Me.ColumnHdrPeriodID.VisibleIndex = 3
        Me.ColumnHdrPeriodID.Width = 96
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Acciones"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Opciones"
        '
        'xFEC960010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC960010"
        Me.Text = "Libro mayor"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colHdrDisplayName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHdrDocNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHdrUUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnHdrPeriodID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnHdrNumMovID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
