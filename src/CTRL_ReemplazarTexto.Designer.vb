<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_ReemplazarTexto
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.s_btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdReemplazar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReemplazarPor = New DevExpress.XtraEditors.TextEdit()
        Me.txtTextoAReemp = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.txtTextoAReempLbl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtReemplazarPorLbl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ThisBtnAcept = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThisBtnCance = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.cachedrpt_Fctrk_CFDsListado1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CachedRpt_Fctrk_CFDsListado()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.WaitForm1), True, True, DevExpress.XtraSplashScreen.ParentType.UserControl)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtReemplazarPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextoAReemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextoAReempLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReemplazarPorLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisBtnAcept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisBtnCance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.s_btnCancelar)
        Me.LayoutControl1.Controls.Add(Me.cmdReemplazar)
        Me.LayoutControl1.Controls.Add(Me.txtReemplazarPor)
        Me.LayoutControl1.Controls.Add(Me.txtTextoAReemp)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(431, 154)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        's_btnCancelar
        '
        Me.s_btnCancelar.Location = New System.Drawing.Point(226, 120)
        Me.s_btnCancelar.Name = "s_btnCancelar"
        Me.s_btnCancelar.Size = New System.Drawing.Size(94, 22)
        Me.s_btnCancelar.StyleController = Me.LayoutControl1
        Me.s_btnCancelar.TabIndex = 7
        Me.s_btnCancelar.Text = "Cancelar"
        '
        'cmdReemplazar
        '
        Me.cmdReemplazar.Location = New System.Drawing.Point(114, 120)
        Me.cmdReemplazar.Name = "cmdReemplazar"
        Me.cmdReemplazar.Size = New System.Drawing.Size(94, 22)
        Me.cmdReemplazar.StyleController = Me.LayoutControl1
        Me.cmdReemplazar.TabIndex = 6
        Me.cmdReemplazar.Text = "Reemplazar"
        '
        'txtReemplazarPor
        '
        Me.txtReemplazarPor.Location = New System.Drawing.Point(12, 78)
        Me.txtReemplazarPor.Name = "txtReemplazarPor"
        Me.txtReemplazarPor.Size = New System.Drawing.Size(407, 20)
        Me.txtReemplazarPor.StyleController = Me.LayoutControl1
        Me.txtReemplazarPor.TabIndex = 5
        '
        'txtTextoAReemp
        '
        Me.txtTextoAReemp.Location = New System.Drawing.Point(12, 28)
        Me.txtTextoAReemp.Name = "txtTextoAReemp"
        Me.txtTextoAReemp.Size = New System.Drawing.Size(407, 20)
        Me.txtTextoAReemp.StyleController = Me.LayoutControl1
        Me.txtTextoAReemp.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.txtTextoAReempLbl, Me.txtReemplazarPorLbl, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.ThisBtnAcept, Me.ThisBtnCance, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem16})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(431, 154)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'txtTextoAReempLbl
        '
        Me.txtTextoAReempLbl.Control = Me.txtTextoAReemp
        Me.txtTextoAReempLbl.CustomizationFormText = "Texto a Reemplazar: "
        Me.txtTextoAReempLbl.Location = New System.Drawing.Point(0, 0)
        Me.txtTextoAReempLbl.Name = "txtTextoAReempLbl"
        Me.txtTextoAReempLbl.Size = New System.Drawing.Size(411, 40)
        Me.txtTextoAReempLbl.Text = "Texto a Reemplazar: "
        Me.txtTextoAReempLbl.TextLocation = DevExpress.Utils.Locations.Top
        Me.txtTextoAReempLbl.TextSize = New System.Drawing.Size(79, 13)
        '
        'txtReemplazarPorLbl
        '
        Me.txtReemplazarPorLbl.Control = Me.txtReemplazarPor
        Me.txtReemplazarPorLbl.CustomizationFormText = "Reemplazar por:"
        Me.txtReemplazarPorLbl.Location = New System.Drawing.Point(0, 50)
        Me.txtReemplazarPorLbl.Name = "txtReemplazarPorLbl"
        Me.txtReemplazarPorLbl.Size = New System.Drawing.Size(411, 40)
        Me.txtReemplazarPorLbl.Text = "Reemplazar por:"
        Me.txtReemplazarPorLbl.TextLocation = DevExpress.Utils.Locations.Top
        Me.txtReemplazarPorLbl.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(411, 18)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(411, 10)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ThisBtnAcept
        '
        Me.ThisBtnAcept.Control = Me.cmdReemplazar
        Me.ThisBtnAcept.CustomizationFormText = "ThisBtnAcept"
        Me.ThisBtnAcept.Location = New System.Drawing.Point(102, 108)
        Me.ThisBtnAcept.Name = "ThisBtnAcept"
        Me.ThisBtnAcept.Size = New System.Drawing.Size(98, 26)
        Me.ThisBtnAcept.Text = "ThisBtnAcept"
        Me.ThisBtnAcept.TextSize = New System.Drawing.Size(0, 0)
        Me.ThisBtnAcept.TextToControlDistance = 0
        Me.ThisBtnAcept.TextVisible = False
        '
        'ThisBtnCance
        '
        Me.ThisBtnCance.Control = Me.s_btnCancelar
        Me.ThisBtnCance.CustomizationFormText = "ThisBtnCance"
        Me.ThisBtnCance.Location = New System.Drawing.Point(214, 108)
        Me.ThisBtnCance.Name = "ThisBtnCance"
        Me.ThisBtnCance.Size = New System.Drawing.Size(98, 26)
        Me.ThisBtnCance.Text = "ThisBtnCance"
        Me.ThisBtnCance.TextSize = New System.Drawing.Size(0, 0)
        Me.ThisBtnCance.TextToControlDistance = 0
        Me.ThisBtnCance.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(312, 108)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(99, 26)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(102, 26)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(200, 108)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(14, 26)
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'CTRL_ReemplazarTexto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_ReemplazarTexto"
        Me.Size = New System.Drawing.Size(431, 154)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtReemplazarPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextoAReemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextoAReempLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReemplazarPorLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisBtnAcept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisBtnCance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents s_btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdReemplazar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtReemplazarPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTextoAReemp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTextoAReempLbl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtReemplazarPorLbl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ThisBtnAcept As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThisBtnCance As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cachedrpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager

End Class
