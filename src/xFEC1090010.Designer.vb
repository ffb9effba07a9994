Imports DevExpress.XtraLayout

Partial Class xFEC1090010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Código generado por el Diseñador de Windows Forms "
    Friend WithEvents lci1 As LayoutControlItem
    Friend WithEvents lci2 As LayoutControlItem
    Friend WithEvents lci3 As LayoutControlItem
    Friend WithEvents lci4 As LayoutControlItem
    Friend WithEvents lci7 As LayoutControlItem
    Friend WithEvents lci8 As LayoutControlItem
    Friend WithEvents lci9 As LayoutControlItem
    Friend WithEvents lci12 As LayoutControlItem
    Friend WithEvents lci13 As LayoutControlItem
    Friend WithEvents lci14 As LayoutControlItem
    Friend WithEvents lci15 As LayoutControlItem
    Friend WithEvents lci16 As LayoutControlItem
    Friend WithEvents lci17 As LayoutControlItem
    Friend WithEvents lci18 As LayoutControlItem
    Friend WithEvents lci19 As LayoutControlItem
    Friend WithEvents lci20 As LayoutControlItem
    Friend WithEvents lci21 As LayoutControlItem
    Friend WithEvents lci22 As LayoutControlItem
    Friend WithEvents lci23 As LayoutControlItem
    Friend WithEvents lci24 As LayoutControlItem
    Friend WithEvents lci25 As LayoutControlItem
    Friend WithEvents lci26 As LayoutControlItem
    Friend WithEvents lci27 As LayoutControlItem
    Friend WithEvents lci28 As LayoutControlItem
    Friend WithEvents lci29 As LayoutControlItem
    Friend WithEvents lci30 As LayoutControlItem
    Friend WithEvents lci31 As LayoutControlItem
    Friend WithEvents lci32 As LayoutControlItem
    Friend WithEvents lci33 As LayoutControlItem
    Friend WithEvents lci34 As LayoutControlItem
    Friend WithEvents lci35 As LayoutControlItem
    Friend WithEvents lci36 As LayoutControlItem
    Friend WithEvents lci37 As LayoutControlItem
    Friend WithEvents lci38 As LayoutControlItem
    Friend WithEvents lci39 As LayoutControlItem
    Friend WithEvents lci40 As LayoutControlItem
    Friend WithEvents lci41 As LayoutControlItem
    Friend WithEvents lci42 As LayoutControlItem
    Friend WithEvents lci43 As LayoutControlItem
    Friend WithEvents lci44 As LayoutControlItem
    Friend WithEvents lci45 As LayoutControlItem
    Friend WithEvents lci46 As LayoutControlItem
    Friend WithEvents lci47 As LayoutControlItem
    Friend WithEvents lci48 As LayoutControlItem
    Friend WithEvents lci49 As LayoutControlItem
    Friend WithEvents lci50 As LayoutControlItem
    Friend WithEvents lci51 As LayoutControlItem
    Friend WithEvents lci52 As LayoutControlItem
    Friend WithEvents lci53 As LayoutControlItem
    Friend WithEvents lci54 As LayoutControlItem
    Friend WithEvents lci55 As LayoutControlItem
    Friend WithEvents lci56 As LayoutControlItem
    Friend WithEvents lci57 As LayoutControlItem
    Friend WithEvents lci58 As LayoutControlItem
    Friend WithEvents lci60 As LayoutControlItem
    Friend WithEvents lci61 As LayoutControlItem
    Friend WithEvents lci62 As LayoutControlItem
    Friend WithEvents lci63 As LayoutControlItem
    Friend WithEvents lci64 As LayoutControlItem
    Friend WithEvents lci65 As LayoutControlItem
    Friend WithEvents lci66 As LayoutControlItem
    Friend WithEvents lci67 As LayoutControlItem
    Friend WithEvents lci68 As LayoutControlItem
    Friend WithEvents lci69 As LayoutControlItem
    Friend WithEvents lci70 As LayoutControlItem
    Friend WithEvents lci71 As LayoutControlItem
    Friend WithEvents lci72 As LayoutControlItem
    Friend WithEvents lci73 As LayoutControlItem
    Friend WithEvents lci74 As LayoutControlItem
    Friend WithEvents lci75 As LayoutControlItem
    Friend WithEvents lci76 As LayoutControlItem
    Friend WithEvents lci77 As LayoutControlItem
    Friend WithEvents lci78 As LayoutControlItem
    Friend WithEvents lci79 As LayoutControlItem
    Friend WithEvents lci80 As LayoutControlItem
    Friend WithEvents lci81 As LayoutControlItem
    Friend WithEvents lci82 As LayoutControlItem
#End Region 'Código generado por el Diseñador de Windows Forms 


    Private Sub InitializeComponent()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.bxw = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.bxu = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Guardar"
        Me.BarButtonItem7.Name = "BarButtonItem7"
        AddHandler Me.BarButtonItem7.ItemClick, AddressOf Me.btnAceptar_ItemClick
        Me.RibbonControl.Items.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroup1)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.RibbonPage1)
        '
        'LayoutControl1: one editor a row, its caption beside it
        '
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.bxw.Name = "bxw"
        Me.LayoutControl1.Controls.Add(Me.bxw)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.bxw, .Text = "Usuario", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.bxu.Name = "bxu"
        Me.LayoutControl1.Controls.Add(Me.bxu)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.bxu, .Text = "Clave", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        '
        'xFEC1090010
        '
        Me.ClientSize = New System.Drawing.Size(460, 252)
        Me.Name = "xFEC1090010"
        Me.Text = "xFEC1090010"
        Me.ResumeLayout(False)
    End Sub

End Class
