<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC840010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC840010))
        Me.RibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDel = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowFind = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNew, Me.btnEdit, Me.btnDel, Me.btnShowFind, Me.btnPrint, Me.btnToExcel})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 14
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "New_16.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Edit_16.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Delete_16.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Resultados_16.ico")
        '
        'RibbonPage
        '
        Me.RibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup, Me.RibbonPageGroup1})
        Me.RibbonPage.Name = "RibbonPage1"
        Me.RibbonPage.Text = "Opciones generales"
        '
        'RibbonPageGroup
        '
        Me.RibbonPageGroup.ItemLinks.Add(Me.btnNew)
        Me.RibbonPageGroup.ItemLinks.Add(Me.btnEdit)
        Me.RibbonPageGroup.ItemLinks.Add(Me.btnDel)
        Me.RibbonPageGroup.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup.Text = "Operaciones"
        '
        'btnNew
        '
        Me.btnNew.Caption = "Nuevo"
        Me.btnNew.Id = 8
        Me.btnNew.LargeImageIndex = 8
        Me.btnNew.Name = "btnNew"
        '
        'btnEdit
        '
        Me.btnEdit.Caption = "Editar"
        Me.btnEdit.Id = 9
        Me.btnEdit.LargeImageIndex = 9
        Me.btnEdit.Name = "btnEdit"
        '
        'btnDel
        '
        Me.btnDel.Caption = "Borrar"
        Me.btnDel.Id = 10
        Me.btnDel.LargeImageIndex = 2
        Me.btnDel.Name = "btnDel"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrint)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnToExcel)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnShowFind)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup1.Text = "Exportar"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Imprimir"
        Me.btnPrint.Id = 12
        Me.btnPrint.LargeImageIndex = 4
        Me.btnPrint.Name = "btnPrint"
        '
        'btnToExcel
        '
        Me.btnToExcel.Caption = "Exportar a Excel"
        Me.btnToExcel.Id = 13
        Me.btnToExcel.LargeImageIndex = 3
        Me.btnToExcel.Name = "btnToExcel"
        '
        'btnShowFind
        '
        Me.btnShowFind.Caption = "Mostrar Buscador"
        Me.btnShowFind.Id = 11
        Me.btnShowFind.LargeImageIndex = 6
        Me.btnShowFind.Name = "btnShowFind"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView1
        Me.GridControl.MenuManager = Me.RibbonControl
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(780, 417)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl
        Me.GridView1.GroupPanelText = "Arrastre una columna de encabezado aquí para agruparla"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.ReadOnly = True
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Help_32.png")
        Me.LargeImageCollection.Images.SetKeyName(1, "Close_64.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "Save_32.png")
        Me.LargeImageCollection.Images.SetKeyName(3, "Delete_32.png")
        Me.LargeImageCollection.Images.SetKeyName(4, "Print_32.png")
        Me.LargeImageCollection.Images.SetKeyName(5, "Export_32.png")
        Me.LargeImageCollection.Images.SetKeyName(6, "Find_32.png")
        Me.LargeImageCollection.Images.SetKeyName(7, "Deselect_32.png")
        Me.LargeImageCollection.Images.SetKeyName(8, "Add_32.png")
        Me.LargeImageCollection.Images.SetKeyName(9, "Delete_32.ico")
        '
        'xFEC840010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC840010"
        Me.Text = "Lista de reglas de negocios"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowFind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
End Class
