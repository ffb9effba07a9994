' Shows the folio balance. It reads one control record through the business layer, displays the
' purchased, consumed and available counts, and binds that record's folio list to the grid. The
' Load event and both dialog-opening handlers call Carga_Cabecero, so the figures refresh after
' the modal xFEC270010 closes. The other toolbar handlers print, export to Excel, open the find
' panel or open a help page.
Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Public Class xFEC260010

#Region "Inicializador"

    Public Sub New()

        '*****************************************************
        '* Este método es requerido por el Diseñador Windows *
        '*****************************************************
        InitializeComponent()
        '*****************************************************

    End Sub

#End Region

#Region "Variables Globales"

    Private oFoliosDT As DataTable

#End Region

#Region "Eventos del Formulario"

    Private Sub xFEC260010_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any load failure is shown in a message box, and the form stays open.
        Try
            Me.FormNameBarStaticItem.Caption = Me.Name
            Carga_Cabecero()

        Catch ex As Exception
            MessageBox.Show(String.Format("Algo salió mal, error:{0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Per its Handles clause, this runs for BarButtonSolitar, not for the button its name
    ''' suggests.
    ''' </summary>
    Private Sub BarButtonImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSolitar.ItemClick

        Me.GridView1.ShowPrintPreview()

    End Sub

    Private Sub BarButtonFiltarXLS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImprimir.ItemClick

        CLS_Excel.ExportAndOpenExcelFile(Me.GridControl1)

    End Sub

    Private Sub BarButtonBuscar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonBuscar.ItemClick

        Me.GridView1.ShowFindPanel()

    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Each call fetches the record again from the business layer, so the counts reflect the
    ''' current consumption.
    ''' </summary>
    Sub Carga_Cabecero()

        Dim oFoliosControlBAL = New CLS_FoliosControlBAL()
        Dim oFolioControlInfo = New CLS_FoliosControlInfo()

        oFolioControlInfo = oFoliosControlBAL.GetEntityObject()

        Me.TextFoliosComprados.Text = oFolioControlInfo.FoliosComprados.ToString("n0")

        Me.TextFoliosConsumidos.Text = oFolioControlInfo.FolioConsumidos.ToString("n0")

        ' The available count is computed here. For example, 1000 purchased minus 250 consumed
        ' shows "750". The "n0" format adds thousand separators and drops decimals.
        Me.TextFoliosDisponibles.Text = (oFolioControlInfo.FoliosComprados - oFolioControlInfo.FolioConsumidos).ToString("n0")

        Me.GridControl1.DataSource = oFolioControlInfo.Folios

        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.DisplayFormat.FormatString = "#.###"

    End Sub

#End Region

    Private Sub BarButtonSolitar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonConsulta.ItemClick

        ' ShowDialog blocks until the dialog closes, so the reload after it sees any changes made
        ' in the dialog.
        Dim oFormFolios = New xFEC270010
        oFormFolios.IsDownload = True
        oFormFolios.ShowDialog()

        Carga_Cabecero()

    End Sub

    Private Sub BarButtonConsulta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFiltarXLS.ItemClick

        ' Opens the help page in the default browser, passing the license serial as query
        ' parameter s.
        System.Diagnostics.Process.Start(String.Format("https://soporte.example/ayuda?s={0}", LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseSerial))

    End Sub

    Private Sub BarButtonTodoXLS_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTodoXLS.ItemClick

        Dim oFormFolios = New xFEC270010
        oFormFolios.IsDownload = False
        oFormFolios.ShowDialog()

        Carga_Cabecero()

    End Sub

End Class
