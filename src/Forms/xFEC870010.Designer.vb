Imports LORVAVEX.MINETRA.WinForms

Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC870010
    Inherits eBookGeneralRibbonForm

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

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC870010))
        Me.frtk_CFDsListado = New CachedRpt_Fctrk_CFDsListado()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnRpt_Preview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRpt_Print = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRpt_PrintSetup = New DevExpress.XtraBars.BarButtonItem()
        Me.rpbCustomer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnRpt_PrevShow = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRpt_ExportTo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRpt_MailView = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Rpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnRpt_Preview, Me.btnRpt_Print, Me.btnRpt_PrintSetup, Me.btnRpt_PrevShow, Me.btnRpt_ExportTo, Me.btnRpt_MailView})
        Me.RibbonControl.MaxItemId = 15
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
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Save16GreenHS.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Cancel16HSdarkRed.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Undo16HS.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "account_button.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "connect_32x32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpbCustomer})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Listado"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRpt_Preview)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRpt_Print)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRpt_PrintSetup)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Reporte"
        '
        'btnRpt_Preview
        '
        Me.btnRpt_Preview.Caption = "Vista preliminar"
        Me.btnRpt_Preview.Id = 9
        Me.btnRpt_Preview.Name = "btnRpt_Preview"
        '
        'btnRpt_Print
        '
        Me.btnRpt_Print.Caption = "Imprimir"
        Me.btnRpt_Print.Id = 10
        Me.btnRpt_Print.Name = "btnRpt_Print"
        '
        'btnRpt_PrintSetup
        '
        Me.btnRpt_PrintSetup.Caption = "Configurar página"
        Me.btnRpt_PrintSetup.Id = 11
        Me.btnRpt_PrintSetup.Name = "btnRpt_PrintSetup"
        '
        'rpbCustomer
        '
        Me.rpbCustomer.ItemLinks.Add(Me.btnRpt_PrevShow)
        Me.rpbCustomer.ItemLinks.Add(Me.btnRpt_ExportTo)
        Me.rpbCustomer.ItemLinks.Add(Me.btnRpt_MailView)
        Me.rpbCustomer.Name = "rpbCustomer"
        Me.rpbCustomer.Text = "rpbCustomer"
        '
        'btnRpt_PrevShow
        '
        Me.btnRpt_PrevShow.Caption = "btnRpt_PrevShow"
        Me.btnRpt_PrevShow.Id = 12
        Me.btnRpt_PrevShow.Name = "btnRpt_PrevShow"
        '
        'btnRpt_ExportTo
        '
        Me.btnRpt_ExportTo.Caption = "btnRpt_ExportTo"
        Me.btnRpt_ExportTo.Id = 13
        Me.btnRpt_ExportTo.Name = "btnRpt_ExportTo"
        '
        'btnRpt_MailView
        '
        Me.btnRpt_MailView.Caption = "btnRpt_MailView"
        Me.btnRpt_MailView.Id = 14
        Me.btnRpt_MailView.Name = "btnRpt_MailView"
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
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'xFEC870010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC870010"
        Me.Text = "Eliminación de Facturas de Exportación"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents frtk_CFDsListado As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnRpt_Preview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRpt_Print As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRpt_PrintSetup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpbCustomer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnRpt_PrevShow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRpt_ExportTo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRpt_MailView As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Rpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
End Class
End Namespace
