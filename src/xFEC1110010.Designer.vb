Partial Class xFEC1110010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents btnBorrador As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpConceptos As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgConceptosImagen As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcGeneral As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGeneral As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lecItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lecJerarquia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents imlImagen As DevExpress.Utils.ImageCollection
    Friend WithEvents lciTransID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReceptor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciScopeDetraccion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentajeDetraccion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciImporteDetraccion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciIDDetraccion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciImporteDescuento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciScopeOperacion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentajeDescuento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObjImpuesto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciIDExonerado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTransNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciImporteImpuesto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTipoAfectacion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTipoNotaCredito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDocumentoNotaCredito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTipoNotaDebito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDocumentoNotaDebito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTipo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNotaOtros As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCentroCosto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRegimen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCentroCostoSecundario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObjImpuestoSecundario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem

    Private Sub InitializeComponent()
        Me.btnBorrador = New DevExpress.XtraBars.BarButtonItem()
        Me.rpConceptos = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgConceptosImagen = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.lcGeneral = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgGeneral = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cfw = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cfx = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cfu = New DevExpress.XtraEditors.TextEdit()
        Me.cfr = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'btnBorrador
        '
        Me.btnBorrador.Caption = "Guardar"
        Me.btnBorrador.Name = "btnBorrador"
        AddHandler Me.btnBorrador.ItemClick, AddressOf Me.mApplyPageofItem1_ItemClick
        Me.RibbonControl.Items.Add(Me.btnBorrador)
        Me.rpgConceptosImagen.ItemLinks.Add(Me.btnBorrador)
        Me.rpgConceptosImagen.Name = "rpgConceptosImagen"
        Me.rpConceptos.Groups.Add(Me.rpgConceptosImagen)
        Me.rpConceptos.Name = "rpConceptos"
        Me.rpConceptos.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.rpConceptos)
        '
        'lcGeneral: one editor a row, its caption beside it
        '
        Me.lcGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcGeneral.Name = "lcGeneral"
        Me.lcGeneral.Root = Me.lcgGeneral
        Me.lcgGeneral.Name = "lcgGeneral"
        Me.lcgGeneral.GroupBordersVisible = False
        Me.cfw.Name = "cfw"
        Me.lcGeneral.Controls.Add(Me.cfw)
        Me.lcgGeneral.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cfw, .Text = "Domicilio del Punto de Distribución", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.cfx.Name = "cfx"
        Me.lcGeneral.Controls.Add(Me.cfx)
        Me.lcgGeneral.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cfx, .Text = "Ciudad del Punto de Distribución", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.cfu.Name = "cfu"
        Me.lcGeneral.Controls.Add(Me.cfu)
        Me.lcgGeneral.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cfu, .Text = "Consigna Facturar Sur", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.cfr.Name = "cfr"
        Me.lcGeneral.Controls.Add(Me.cfr)
        Me.lcgGeneral.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cfr, .Text = "Consigna Facturar Norte", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.ClientPanel.Controls.Add(Me.lcGeneral)
        '
        'xFEC1110010
        '
        Me.ClientSize = New System.Drawing.Size(460, 304)
        Me.Name = "xFEC1110010"
        Me.Text = "xFEC1110010"
        Me.ResumeLayout(False)
    End Sub

End Class
