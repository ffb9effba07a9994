' Shows the SAT certificates in a grid and offers toolbar buttons to search, export to Excel,
' preview a print, download the certificates from SAT and close the form. On load, if the
' certificate table is not there yet, the form clicks the download button itself before it binds
' the grid. The long-running handlers share the bEnableEvents flag. Each exits when the flag is
' False, clears it while it works and sets it again in Finally, so clicks that arrive during the
' work are ignored. SetProgramMessage writes the status text and keeps the screen painting during
' blocking calls.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports LORVAVEX.PROCNASA

Partial Public Class xFEC230210
    Inherits LORVAVEX.MINETRA.WinForms.MinetraBaseXtraForm1

#Region " Constructors "

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Stored only in the status-bar caption, with no separate field, so reading it returns
    ''' whatever that caption currently shows.
    ''' </summary>
    Public Property FormName() As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(ByVal Value As String)
            FormNameBarStaticItem.Caption = Value
        End Set
    End Property
#End Region


#Region " Form Events "

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clearing bStart lets the load body run once, even if Load is raised again.
        If Not bStart Then Exit Sub
        bStart = False

        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Cursor = Cursors.WaitCursor
        Text = Global.eFacturasResources.ResourceManager.GetString("xConfiguracionesGenerales_Text")
        Try

            ' Shown early so the form and its status messages are visible while the certificates
            ' are checked and loaded.
            Show()
            VersionBarStaticItem.Caption = Application.ProductVersion
            If (Not gUsuario Is Nothing) AndAlso Not String.IsNullOrEmpty(gUsuario.Nombre) Then
                UserNameBarStaticItem.Caption = gUsuario.Nombre
                ProgramMessageBarStaticItem.Caption = String.Empty
            End If

            SetProgramMessage("Buscando certificados del SAT...")
            Dim BL As New CLS_CertificadoBAL
            If Not BL.SatCertificateTableExists Then
                ' The download handler exits when the flag is False, so it is raised just for this
                ' click. That handler's Finally leaves the flag True, so the next line lowers it
                ' again until this method's own Finally.
                bEnableEvents = True
                BarLargeButtonItem2.PerformClick()
                bEnableEvents = False
            End If

            SetProgramMessage("Abriendo catálogo...")
            ' Binds whatever table comes back, even when the download was declined, refused or
            ' failed.
            GridControl1.DataSource = BL.GetCertificadosSATTable

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al iniciar el catálogo giro de empresa " & vbCrLf & "{0}", ex.Message))
        Finally
            ' Runs on success and on error alike, so the status text, the event flag and the
            ' cursor are always restored.
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BarCustomizationItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        ' Has no flag guard, unlike the other buttons, since opening the find panel does no long
        ' work.
        GridView1.ShowFindPanel()
    End Sub

    Private Sub BarCustomizationItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Cursor = Cursors.WaitCursor

        Try
            SetProgramMessage("Exportando a Microsoft Excel...")
            LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al exportar.  " & vbCrLf & "{0}", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub BarCustomizationItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem4.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Cursor = Cursors.WaitCursor
        Try
            SetProgramMessage("Generando reporte...")

            GridControl1.ShowPrintPreview()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al exportar.  " & vbCrLf & "{0}", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BarCustomizationItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Cursor = Cursors.WaitCursor
        Try
            ' Downloading is offered only when this machine is the database server, checked with
            ' the CONFIG connection values. Any other machine gets an explanatory message instead.
            If LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer.CLS_SQL.MachineIsDatabaseServer(CONFIG.Server, CONFIG.Username, CONFIG.Password, CONFIG.DbSystem) Then
                If MessageBox.Show("¿Desea actualizar los certificados disponibles en la computadora con los que el SAT continúa utilizando para timbrar los comprobantes fiscales digitales?", gProgramNameWinForms, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Cursor = Cursors.WaitCursor
                    SetProgramMessage("Descargando certificados del SAT...")
                    ' The confirmation appears only when the download returns True. A False result
                    ' shows nothing, and any exception is reported by the Catch below.
                    If (New CLS_CertificadoBAL).DownloadCertificatesFromSAT() Then
                        MessageBox.Show("Certificados descargados", "eFacturas Contpaqi, Software de Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                End If
            Else
                MessageBox.Show("Para actualizar los certificados del SAT debe ejecutar el eFacturas Contpaqi en la computadora donde se encuentra instalado el servidor de tu base de datos")
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al descargar los certificados del SAT.  " & vbCrLf & "{0}", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BarCustomizationItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Close()
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Used by every handler and by Form_Load. Passing String.Empty clears the status text.
    ''' </summary>
    Public Sub SetProgramMessage(ByVal Message As String)
        ProgramMessageBarStaticItem.Caption = Message
        ' DoEvents repaints the caption at once, but it also processes queued clicks, which the
        ' bEnableEvents checks then ignore.
        Application.DoEvents()
    End Sub

#End Region

End Class
