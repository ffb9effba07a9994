Namespace Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFER140010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso (Not components Is Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFER140010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnGenerarConsolidado = New DevExpress.XtraBars.BarButtonItem()
        Me.MediumIconImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.grpUsuarios = New DevExpress.XtraEditors.GroupControl()
        Me.lstUsuarios = New DevExpress.XtraEditors.ListBoxControl()
        Me.grpBuzones = New DevExpress.XtraEditors.GroupControl()
        Me.lstBuzones = New DevExpress.XtraEditors.CheckedListBoxControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediumIconImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUsuarios.SuspendLayout()
        CType(Me.lstUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBuzones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBuzones.SuspendLayout()
        CType(Me.lstBuzones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGenerarConsolidado})
        Me.RibbonControl.LargeImages = Me.MediumIconImageCollection
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(606, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.grpBuzones)
        Me.ClientPanel.Controls.Add(Me.grpUsuarios)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(606, 421)
        '
        'SmallIconImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Inicio.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "RED01_Complete.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "RED02_Complete.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "iOdulGraphCenter_3.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "crecimiento_32x32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGenerarConsolidado)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPage1"
        '
        'btnGenerarConsolidado
        '
        Me.btnGenerarConsolidado.Caption = "Limpiar Bandejas de Entrada"
        Me.btnGenerarConsolidado.Id = 9
        Me.btnGenerarConsolidado.ImageOptions.LargeImageIndex = 0
        Me.btnGenerarConsolidado.Name = "btnGenerarConsolidado"
        '
        'MediumIconImageCollection
        '
        Me.MediumIconImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.MediumIconImageCollection.ImageStream = CType(resources.GetObject("MediumIconImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.MediumIconImageCollection.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Home_32x32, "Home_32x32", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 0)
        Me.MediumIconImageCollection.Images.SetKeyName(0, "Home_32x32")
        '
        'grpUsuarios
        '
        Me.grpUsuarios.Controls.Add(Me.lstUsuarios)
        Me.grpUsuarios.Location = New System.Drawing.Point(26, 19)
        Me.grpUsuarios.Name = "grpUsuarios"
        Me.grpUsuarios.Size = New System.Drawing.Size(219, 378)
        Me.grpUsuarios.TabIndex = 0
        Me.grpUsuarios.Text = "Usuarios"
        '
        'lstUsuarios
        '
        Me.lstUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstUsuarios.Location = New System.Drawing.Point(2, 20)
        Me.lstUsuarios.Name = "lstUsuarios"
        Me.lstUsuarios.Size = New System.Drawing.Size(215, 356)
        Me.lstUsuarios.TabIndex = 1
        '
        'grpBuzones
        '
        Me.grpBuzones.Controls.Add(Me.lstBuzones)
        Me.grpBuzones.Location = New System.Drawing.Point(264, 19)
        Me.grpBuzones.Name = "grpBuzones"
        Me.grpBuzones.Size = New System.Drawing.Size(314, 376)
        Me.grpBuzones.TabIndex = 1
        Me.grpBuzones.Text = "Buzones"
        '
        'lstBuzones
        '
        Me.lstBuzones.CheckOnClick = True
        Me.lstBuzones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBuzones.Location = New System.Drawing.Point(2, 20)
        Me.lstBuzones.Name = "lstBuzones"
        Me.lstBuzones.Size = New System.Drawing.Size(310, 354)
        Me.lstBuzones.TabIndex = 1
        '
        'xFER140010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 582)
        Me.DescripcionFormulario = "Limpar Bandeja de Entrada"
        Me.FechaCreacionFormulario = New Date(2019, 5, 13, 7, 12, 55, 0)
        Me.KeyPreview = True
        Me.Name = "xFER140010"
        Me.ProgramadorAutor = "Pedro Gómez"
        Me.Text = "xFER140010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediumIconImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUsuarios.ResumeLayout(False)
        CType(Me.lstUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBuzones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBuzones.ResumeLayout(False)
        CType(Me.lstBuzones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGenerarConsolidado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MediumIconImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents grpBuzones As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpUsuarios As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstBuzones As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents lstUsuarios As DevExpress.XtraEditors.ListBoxControl
End Class

End Namespace
