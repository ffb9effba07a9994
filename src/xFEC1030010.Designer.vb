Partial Class xFEC1030010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents arp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents arq As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents arr As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ars As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents art As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents aru As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents arv As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents arw As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents arx As DevExpress.Utils.ImageCollection
    Friend WithEvents ary As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents arz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ase As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ash As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ask As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aso As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ass As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ast As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents asz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ata As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ath As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ati As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ats As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents att As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aty As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents atz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aua As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aub As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents auc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aud As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents auf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aug As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents auh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aui As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents auj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents auk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aul As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aum As DevExpress.XtraLayout.LayoutControlItem

    Private Sub InitializeComponent()
        Me.arp = New DevExpress.XtraBars.BarButtonItem()
        Me.arq = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.arr = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ars = New DevExpress.XtraLayout.LayoutControl()
        Me.art = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ayj = New DevExpress.XtraEditors.DateEdit()
        Me.ayi = New DevExpress.XtraEditors.TextEdit()
        Me.ayl = New DevExpress.XtraEditors.TextEdit()
        Me.ayq = New DevExpress.XtraEditors.TextEdit()
        Me.ayp = New DevExpress.XtraEditors.TextEdit()
        Me.ayo = New DevExpress.XtraEditors.TextEdit()
        Me.ayn = New DevExpress.XtraEditors.TextEdit()
        Me.ayv = New DevExpress.XtraEditors.TextEdit()
        Me.ayx = New DevExpress.XtraEditors.TextEdit()
        Me.ayz = New DevExpress.XtraEditors.TextEdit()
        Me.azb = New DevExpress.XtraEditors.TextEdit()
        Me.azk = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.azf = New DevExpress.XtraEditors.TextEdit()
        Me.aze = New DevExpress.XtraEditors.TextEdit()
        Me.azi = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'arp
        '
        Me.arp.Caption = "Guardar"
        Me.arp.Name = "arp"
        AddHandler Me.arp.ItemClick, AddressOf Me.xFEC1030010_ItemClick
        Me.RibbonControl.Items.Add(Me.arp)
        Me.arr.ItemLinks.Add(Me.arp)
        Me.arr.Name = "arr"
        Me.arq.Groups.Add(Me.arr)
        Me.arq.Name = "arq"
        Me.arq.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.arq)
        '
        'ars: one editor a row, its caption beside it
        '
        Me.ars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ars.Name = "ars"
        Me.ars.Root = Me.art
        Me.art.Name = "art"
        Me.art.GroupBordersVisible = False
        Me.ayj.Name = "ayj"
        Me.ars.Controls.Add(Me.ayj)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayj, .Text = "ayj", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.ayi.Name = "ayi"
        Me.ars.Controls.Add(Me.ayi)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayi, .Text = "ayi", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.ayl.Name = "ayl"
        Me.ars.Controls.Add(Me.ayl)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayl, .Text = "ayl", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.ayq.Name = "ayq"
        Me.ars.Controls.Add(Me.ayq)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayq, .Text = "ayq", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.ayp.Name = "ayp"
        Me.ars.Controls.Add(Me.ayp)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayp, .Text = "ayp", .Location = New System.Drawing.Point(0, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.ayo.Name = "ayo"
        Me.ars.Controls.Add(Me.ayo)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayo, .Text = "ayo", .Location = New System.Drawing.Point(0, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.ayn.Name = "ayn"
        Me.ars.Controls.Add(Me.ayn)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayn, .Text = "ayn", .Location = New System.Drawing.Point(0, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.ayv.Name = "ayv"
        Me.ars.Controls.Add(Me.ayv)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayv, .Text = "ayv", .Location = New System.Drawing.Point(0, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.ayx.Name = "ayx"
        Me.ars.Controls.Add(Me.ayx)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayx, .Text = "ayx", .Location = New System.Drawing.Point(0, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.ayz.Name = "ayz"
        Me.ars.Controls.Add(Me.ayz)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.ayz, .Text = "ayz", .Location = New System.Drawing.Point(0, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.azb.Name = "azb"
        Me.ars.Controls.Add(Me.azb)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.azb, .Text = "azb", .Location = New System.Drawing.Point(0, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.azk.Name = "azk"
        Me.ars.Controls.Add(Me.azk)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.azk, .Text = "azk", .Location = New System.Drawing.Point(0, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.azf.Name = "azf"
        Me.ars.Controls.Add(Me.azf)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.azf, .Text = "azf", .Location = New System.Drawing.Point(0, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.aze.Name = "aze"
        Me.ars.Controls.Add(Me.aze)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.aze, .Text = "aze", .Location = New System.Drawing.Point(0, 338), .Size = New System.Drawing.Size(440, 26)})
        Me.azi.Name = "azi"
        Me.ars.Controls.Add(Me.azi)
        Me.art.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.azi, .Text = "azi", .Location = New System.Drawing.Point(0, 364), .Size = New System.Drawing.Size(440, 26)})
        Me.ClientPanel.Controls.Add(Me.ars)
        '
        'xFEC1030010
        '
        Me.ClientSize = New System.Drawing.Size(460, 590)
        Me.Name = "xFEC1030010"
        Me.Text = "xFEC1030010"
        Me.ResumeLayout(False)
    End Sub

End Class
