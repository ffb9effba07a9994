Partial Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents bbiBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgEnlace As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgBusqueda As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiFolios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtFolio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dlgWaitDialog As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPath As DevExpress.XtraEditors.ButtonEdit

    Friend WithEvents ReviewAndGenerateButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPagePagos As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupPagos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControlPagos As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroupPagos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmisorRFCText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceptorRFCText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceptorRazonSocialText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceptorNombreComercialText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IdSucursalTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lytMultiplesSucursales As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNombreCentro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PagoGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdComplemento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvComplemento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents SplashScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager

    Private Sub InitializeComponent()
        Me.ReviewAndGenerateButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPagePagos = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupPagos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControlPagos = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroupPagos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmisorRFCText = New DevExpress.XtraEditors.TextEdit()
        Me.ReceptorRFCText = New DevExpress.XtraEditors.TextEdit()
        Me.ReceptorRazonSocialText = New DevExpress.XtraEditors.TextEdit()
        Me.ReceptorNombreComercialText = New DevExpress.XtraEditors.TextEdit()
        Me.IdSucursalTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtNombreCentro = New DevExpress.XtraEditors.TextEdit()
        Me.PagoGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.SplashScreenManager = Me.SplashScreenManager1
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.ReviewAndGenerateButtonItem.Caption = "Revisar y generar"
        Me.ReviewAndGenerateButtonItem.Name = "ReviewAndGenerateButtonItem"
        Me.RibbonControl.Items.Add(Me.ReviewAndGenerateButtonItem)
        Me.RibbonPageGroupPagos.Name = "RibbonPageGroupPagos"
        Me.RibbonPageGroupPagos.Text = "Complemento de pago"
        Me.RibbonPageGroupPagos.ItemLinks.Add(Me.ReviewAndGenerateButtonItem)
        Me.RibbonPagePagos.Name = "RibbonPagePagos"
        Me.RibbonPagePagos.Text = "Pagos"
        Me.RibbonPagePagos.Groups.Add(Me.RibbonPageGroupPagos)
        Me.RibbonControl.Pages.Add(Me.RibbonPagePagos)
        '
        'Layout
        '
        Me.LayoutControlPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlPagos.Name = "LayoutControlPagos"
        Me.LayoutControlPagos.Root = Me.LayoutControlGroupPagos
        Me.LayoutControlGroupPagos.Name = "LayoutControlGroupPagos"
        Me.LayoutControlGroupPagos.GroupBordersVisible = False
        Me.EmisorRFCText.Name = "EmisorRFCText"
        Me.LayoutControlPagos.Controls.Add(Me.EmisorRFCText)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.EmisorRFCText, .Text = "RFC emisor", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.ReceptorRFCText.Name = "ReceptorRFCText"
        Me.LayoutControlPagos.Controls.Add(Me.ReceptorRFCText)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ReceptorRFCText, .Text = "RFC receptor", .Location = New System.Drawing.Point(440, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.ReceptorRazonSocialText.Name = "ReceptorRazonSocialText"
        Me.LayoutControlPagos.Controls.Add(Me.ReceptorRazonSocialText)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ReceptorRazonSocialText, .Text = "Razón social", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.ReceptorNombreComercialText.Name = "ReceptorNombreComercialText"
        Me.LayoutControlPagos.Controls.Add(Me.ReceptorNombreComercialText)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ReceptorNombreComercialText, .Text = "Nombre comercial", .Location = New System.Drawing.Point(440, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.IdSucursalTextEdit.Name = "IdSucursalTextEdit"
        Me.LayoutControlPagos.Controls.Add(Me.IdSucursalTextEdit)
        Me.lytMultiplesSucursales = New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.IdSucursalTextEdit, .Text = "Sucursal", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)}
        Me.LayoutControlGroupPagos.Items.Add(Me.lytMultiplesSucursales)
        Me.txtNombreCentro.Name = "txtNombreCentro"
        Me.LayoutControlPagos.Controls.Add(Me.txtNombreCentro)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNombreCentro, .Text = "Centro", .Location = New System.Drawing.Point(440, 52), .Size = New System.Drawing.Size(440, 26)})
        '
        'PagoGridControl (grdComplemento): los pagos
        '
        Me.PagoGridControl.Name = "PagoGridControl"
        Me.PagoGridControl.MainView = Me.GridView3
        Me.PagoGridControl.ViewCollection.Add(Me.GridView3)
        Me.GridView3.GridControl = Me.PagoGridControl
        Me.GridView3.Name = "GridView3"
        Me.grdComplemento = Me.PagoGridControl
        Me.grdvComplemento = Me.GridView3
        Me.LayoutControlPagos.Controls.Add(Me.PagoGridControl)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.PagoGridControl, .Text = "Pagos", .TextVisible = False, .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(880, 200)})
        '
        'GridControl1
        '
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.Add(Me.GridView1)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.LayoutControlPagos.Controls.Add(Me.GridControl1)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.GridControl1, .Text = "Pagos completos", .TextVisible = False, .Location = New System.Drawing.Point(0, 278), .Size = New System.Drawing.Size(880, 120)})
        Me.ClientPanel.Controls.Add(Me.LayoutControlPagos)
        '
        'events
        '
        AddHandler Me.ReviewAndGenerateButtonItem.ItemClick, AddressOf Me.ReviewAndGenerateButtonItem_ItemClick
        '
        'xFEC1130012
        '
        Me.ClientSize = New System.Drawing.Size(900, 700)
        Me.Name = "xFEC1130012"
        Me.Text = "Complemento de pago"
        Me.ResumeLayout(False)
    End Sub
End Class
