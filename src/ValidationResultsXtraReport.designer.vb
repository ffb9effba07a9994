<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidationResultsXtraReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.cFD_Directorio = New DevExpress.XtraReports.UI.XRLabel()
        Me.cFD_Existe = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.cFDClose = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.cFDOpen = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.cFDDatabase = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.cFDConnect = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.cFD_Movido = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.Label = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.ValidateCFDsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FolderActa = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.EMail = New DevExpress.XtraReports.UI.XRCheckBox()
        CType(Me.ValidateCFDsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.cFD_Directorio, Me.cFD_Existe, Me.cFDClose, Me.cFDOpen, Me.cFDDatabase, Me.cFDConnect, Me.cFD_Movido, Me.Label, Me.FolderActa, Me.EMail})
        Me.Detail.Height = 25
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'cFD_Directorio
        '
        Me.cFD_Directorio.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Directorio", "")})
        Me.cFD_Directorio.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFD_Directorio.Location = New System.Drawing.Point(8, 0)
        Me.cFD_Directorio.Name = "cFD_Directorio"
        Me.cFD_Directorio.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cFD_Directorio.Size = New System.Drawing.Size(225, 25)
        Me.cFD_Directorio.StylePriority.UseFont = False
        Me.cFD_Directorio.Text = "cFD_Directorio"
        '
        'cFD_Existe
        '
        Me.cFD_Existe.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Existe", "")})
        Me.cFD_Existe.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFD_Existe.Location = New System.Drawing.Point(257, 0)
        Me.cFD_Existe.Name = "cFD_Existe"
        Me.cFD_Existe.Size = New System.Drawing.Size(25, 25)
        Me.cFD_Existe.StylePriority.UseFont = False
        Me.cFD_Existe.StylePriority.UseTextAlignment = False
        Me.cFD_Existe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'cFDClose
        '
        Me.cFDClose.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Cerrar", "")})
        Me.cFDClose.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFDClose.Location = New System.Drawing.Point(316, 0)
        Me.cFDClose.Name = "cFDClose"
        Me.cFDClose.Size = New System.Drawing.Size(25, 25)
        Me.cFDClose.StylePriority.UseFont = False
        '
        'cFDOpen
        '
        Me.cFDOpen.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Abrir", "")})
        Me.cFDOpen.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFDOpen.Location = New System.Drawing.Point(374, 0)
        Me.cFDOpen.Name = "cFDOpen"
        Me.cFDOpen.Size = New System.Drawing.Size(25, 25)
        Me.cFDOpen.StylePriority.UseFont = False
        '
        'cFDDatabase
        '
        Me.cFDDatabase.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_TieneDB", "")})
        Me.cFDDatabase.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFDDatabase.Location = New System.Drawing.Point(434, 0)
        Me.cFDDatabase.Name = "cFDDatabase"
        Me.cFDDatabase.Size = New System.Drawing.Size(33, 25)
        Me.cFDDatabase.StylePriority.UseFont = False
        '
        'cFDConnect
        '
        Me.cFDConnect.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Conectar", "")})
        Me.cFDConnect.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFDConnect.Location = New System.Drawing.Point(492, 0)
        Me.cFDConnect.Name = "cFDConnect"
        Me.cFDConnect.Size = New System.Drawing.Size(25, 25)
        Me.cFDConnect.StylePriority.UseFont = False
        '
        'cFD_Movido
        '
        Me.cFD_Movido.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CFD_Movido", "")})
        Me.cFD_Movido.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFD_Movido.Location = New System.Drawing.Point(553, 0)
        Me.cFD_Movido.Name = "cFD_Movido"
        Me.cFD_Movido.Size = New System.Drawing.Size(25, 25)
        Me.cFD_Movido.StylePriority.UseFont = False
        Me.cFD_Movido.StylePriority.UseTextAlignment = False
        Me.cFD_Movido.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Label
        '
        Me.Label.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Folio", "")})
        Me.Label.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.Location = New System.Drawing.Point(646, 0)
        Me.Label.Name = "Label"
        Me.Label.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Label.Size = New System.Drawing.Size(288, 25)
        Me.Label.StylePriority.UseFont = False
        Me.Label.Text = "Label"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel13, Me.XrLabel14, Me.XrLabel15, Me.XrLabel8, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5})
        Me.PageHeader.Height = 93
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ValidateCFDsBindingSource
        '
        Me.ValidateCFDsBindingSource.DataSource = GetType(dsPredefinedTables.ValidateCFDsDataTable)
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.ForeColor = System.Drawing.Color.Navy
        Me.XrLabel13.Location = New System.Drawing.Point(100, 17)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(800, 25)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseForeColor = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "Estructura de carpetas de trabajo y actas requeridas"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.Location = New System.Drawing.Point(8, 75)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.Size = New System.Drawing.Size(225, 17)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Carpeta Principal"
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel15.Location = New System.Drawing.Point(234, 75)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "XML Temp"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel8.Location = New System.Drawing.Point(293, 75)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "XML Listos"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel12.Location = New System.Drawing.Point(352, 75)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "XML Empaq."
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel11.Location = New System.Drawing.Point(411, 75)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "XML Hechos"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel10.Location = New System.Drawing.Point(470, 75)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "XML Pack PDF"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel9.Location = New System.Drawing.Point(529, 75)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "PDFs Hecho"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel7.Location = New System.Drawing.Point(588, 75)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "PDFs Temp"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel6.Location = New System.Drawing.Point(941, 75)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.Size = New System.Drawing.Size(58, 17)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Respaldos"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Cambria", 9.75!)
        Me.XrLabel5.Location = New System.Drawing.Point(647, 75)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel5.Size = New System.Drawing.Size(286, 17)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Subcarpetas"
        '
        'FolderActa
        '
        Me.FolderActa.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Acta", "")})
        Me.FolderActa.Location = New System.Drawing.Point(612, 0)
        Me.FolderActa.Name = "FolderActa"
        Me.FolderActa.Size = New System.Drawing.Size(29, 25)
        '
        'EMail
        '
        Me.EMail.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Mail", "")})
        Me.EMail.Location = New System.Drawing.Point(964, 0)
        Me.EMail.Name = "EMail"
        Me.EMail.Size = New System.Drawing.Size(25, 25)
        '
        'ValidationResultsXtraReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.DataSource = Me.ValidateCFDsBindingSource
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
        Me.PageHeight = 850
        Me.PageWidth = 1100
        Me.Version = "16.1"
        CType(Me.ValidateCFDsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents cFD_Directorio As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cFD_Existe As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents cFDClose As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents cFDOpen As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents ValidateCFDsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cFDDatabase As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents cFDConnect As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents cFD_Movido As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FolderActa As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents EMail As DevExpress.XtraReports.UI.XRCheckBox
End Class
