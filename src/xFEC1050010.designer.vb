Partial Class xFEC1050010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents bas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bat As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents bau As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bav As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents baw As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents bax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bay As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents baz As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents bba As DevExpress.Utils.ImageCollection
    Friend WithEvents bbb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bby As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bce As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bci As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bck As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bct As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bcz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bde As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bdo As DevExpress.XtraLayout.LayoutControlItem

    Private Sub InitializeComponent()
        Me.bas = New DevExpress.XtraBars.BarButtonItem()
        Me.bat = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.bau = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bav = New DevExpress.XtraLayout.LayoutControl()
        Me.baw = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cliModelo = New DevExpress.XtraEditors.TextEdit()
        Me.cliNumero = New DevExpress.XtraEditors.TextEdit()
        Me.cliPorcentaje = New DevExpress.XtraEditors.TextEdit()
        Me.cliTipoDoc = New DevExpress.XtraEditors.TextEdit()
        Me.cliAkaLocal = New DevExpress.XtraEditors.TextEdit()
        Me._NcliTipoDocDest = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._NcliNumeroDocDest = New DevExpress.XtraEditors.TextEdit()
        Me.cliPasaporte = New DevExpress.XtraEditors.TextEdit()
        Me.cliNombreFantasia = New DevExpress.XtraEditors.TextEdit()
        Me.cliEmailFacturacion = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'bas
        '
        Me.bas.Caption = "Guardar"
        Me.bas.Name = "bas"
        AddHandler Me.bas.ItemClick, AddressOf Me._SaveBarButtonItem_ItemClick
        Me.RibbonControl.Items.Add(Me.bas)
        Me.bau.ItemLinks.Add(Me.bas)
        Me.bau.Name = "bau"
        Me.bat.Groups.Add(Me.bau)
        Me.bat.Name = "bat"
        Me.bat.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.bat)
        '
        'bav: one editor a row, its caption beside it
        '
        Me.bav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bav.Name = "bav"
        Me.bav.Root = Me.baw
        Me.baw.Name = "baw"
        Me.baw.GroupBordersVisible = False
        Me.cliModelo.Name = "cliModelo"
        Me.bav.Controls.Add(Me.cliModelo)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliModelo, .Text = "Número de documento", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.cliNumero.Name = "cliNumero"
        Me.bav.Controls.Add(Me.cliNumero)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliNumero, .Text = "Número", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.cliPorcentaje.Name = "cliPorcentaje"
        Me.bav.Controls.Add(Me.cliPorcentaje)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliPorcentaje, .Text = "Porcentaje", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.cliTipoDoc.Name = "cliTipoDoc"
        Me.bav.Controls.Add(Me.cliTipoDoc)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliTipoDoc, .Text = "Nombre del cliente", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.cliAkaLocal.Name = "cliAkaLocal"
        Me.bav.Controls.Add(Me.cliAkaLocal)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliAkaLocal, .Text = "Razón social", .Location = New System.Drawing.Point(0, 104), .Size = New System.Drawing.Size(440, 26)})
        Me._NcliTipoDocDest.Name = "_NcliTipoDocDest"
        Me.bav.Controls.Add(Me._NcliTipoDocDest)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._NcliTipoDocDest, .Text = "Tipo de documento", .Location = New System.Drawing.Point(0, 130), .Size = New System.Drawing.Size(440, 26)})
        Me._NcliNumeroDocDest.Name = "_NcliNumeroDocDest"
        Me.bav.Controls.Add(Me._NcliNumeroDocDest)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._NcliNumeroDocDest, .Text = "Número de documento destino", .Location = New System.Drawing.Point(0, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.cliPasaporte.Name = "cliPasaporte"
        Me.bav.Controls.Add(Me.cliPasaporte)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliPasaporte, .Text = "Pasaporte", .Location = New System.Drawing.Point(0, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.cliNombreFantasia.Name = "cliNombreFantasia"
        Me.bav.Controls.Add(Me.cliNombreFantasia)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliNombreFantasia, .Text = "Nombre de fantasía", .Location = New System.Drawing.Point(0, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.cliEmailFacturacion.Name = "cliEmailFacturacion"
        Me.bav.Controls.Add(Me.cliEmailFacturacion)
        Me.baw.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cliEmailFacturacion, .Text = "Correo de facturación", .Location = New System.Drawing.Point(0, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.ClientPanel.Controls.Add(Me.bav)
        '
        'xFEC1050010
        '
        Me.ClientSize = New System.Drawing.Size(460, 460)
        Me.Name = "xFEC1050010"
        Me.Text = "xFEC1050010"
        Me.ResumeLayout(False)
    End Sub

End Class
