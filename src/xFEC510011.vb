' Lists vouchers not yet sent to the concentrator for a chosen year and month, and pushes each
' listed row to the hub database. Load fills in the current year and month, and the Procesar
' button calls InitData. InitData fills the shared dt table and binds it to the grid. The import
' button walks dt, writing progress into the added FEC510011 column and the status bar, then
' stamps and saves the process date. The import needs InitData to have run first; otherwise dt is
' still its empty initial table and the import stops with a message.
Imports System.Data.SqlClient

Imports DevExpress.XtraBars

Partial Public Class xFEC510011

#Region "Implements"
    ''' <summary>
    ''' The form name has no separate backing field; it lives in the status bar item's caption.
    ''' </summary>
    Public Property FormName As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(value As String)
            FormNameBarStaticItem.Caption = value
        End Set
    End Property
#End Region

    Public Sub New()

        ' Se requiere para el Diseñador de Windows Forms
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a  InitializeComponent().

    End Sub

    Private Sub xFEC510011_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        VersionBarStaticItem.Caption = Application.ProductVersion
        ' The user name is shown only when the global user exists and has a non-empty name.
        If (Not IsNothing(LORVAVEX.PROCNASA.GLOBAL.gUsuario)) AndAlso (Not String.IsNullOrEmpty(LORVAVEX.PROCNASA.GLOBAL.gUsuario.Nombre)) Then
            UserNameBarStaticItem.Caption = LORVAVEX.PROCNASA.GLOBAL.gUsuario.Nombre
            FormNameBarStaticItem.Caption = FormName
        End If

        BarPeriodoControl.EditValue = Now.Year
        BarMesControl.EditValue = MonthName(Now.Month)
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub CancelarBarTool_Click(sender As Object, e As ItemClickEventArgs) Handles BarCategory2.ItemClick
        Me.Close()
    End Sub

    Private Sub CatalogoImportar_Click(sender As Object, e As ItemClickEventArgs) Handles BarCategory1.ItemClick

        Cursor = Cursors.WaitCursor
        Dim CNDB_DESTINO As New SqlConnection
        Dim CNDB_ORIGEN As New SqlConnection

        Try

            ' An empty dt stops the import here; Exit Sub still runs the Finally block, so the
            ' cursor is restored.
            If Not IsNothing(dt) AndAlso dt.Rows.Count = 0 Then
                MessageBox.Show("No hay periodo seleccionado para importar", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The import continues only if the header table of the "cuentasporcobrar" book exists.
            If LORVAVEX.MINETRA.CoreFoundation.eBook.ModFunciones.chkifTableExists(New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook("cuentasporcobrar").HeaderTableName) Then
                Dim DAL As New BusinessLayer.Interfaces.CLS_ConcentradorBAL
                Dim generalConfiguration = DAL.LoadGeneralConfiguracion()

                Dim tmpProject As New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project
                Dim licenseService As New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
                licenseService.LicenseServiceActive()

                ' The root project id from the general configuration selects the project whose
                ' system connection string is used.
                Dim tmpProjectInfo = licenseService.GetProject(generalConfiguration.idProyectoRaiz)
                Dim ByConnstring = tmpProject.GetConnectionStringsObject(tmpProjectInfo).SystemConnectionString
                Dim ByConnstringOrigen = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                ' The destination connection uses the global system connection string and the
                ' origin uses the project's; both are opened before any row is sent.
                CNDB_DESTINO = New SqlConnection(ByConnstringOrigen)
                CNDB_ORIGEN = New SqlConnection(ByConnstring)
                CNDB_DESTINO.Open()
                CNDB_ORIGEN.Open()

                If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                    Dim index As Integer = 0
                    Dim miRegistro As DataRow
                    Using CNDB_DESTINO
                        Using CNDB_ORIGEN
                            For Each miRegistro In dt.Rows
                                index += 1
                                ' The progress text is "index de total". With 3 rows, the second
                                ' row reads "2 de 3 ".
                                miRegistro.Item("FEC510011") = String.Format("{0} de {1} ", index, dt.Rows.Count)
                                ProgramMessageBarStaticItem.Caption = String.Format("{0} de {1} ", index, dt.Rows.Count)
                                ' DoEvents lets the grid and status bar repaint while the loop
                                ' runs.
                                Application.DoEvents()
                                DAL.InsertToHub(miRegistro, tmpProjectInfo, generalConfiguration, ByConnstringOrigen, ByConnstring)
                            Next
                        End Using
                    End Using
                    ' The process date is saved only after every row is sent. An exception in any
                    ' row jumps to the Catch block and skips this update.
                    generalConfiguration.fechaProceso = Now
                    DAL.Update(generalConfiguration, "cuentasporcobrar")
                    MessageBox.Show("El periodo para timbrado se ha cargado con éxito", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Reloads the grid for the period currently selected in the bar controls.
                    InitData(BarPeriodoControl.EditValue, GetMonth(BarMesControl.EditValue.ToString))
                Else
                    MessageBox.Show("No hay periodo seleccionado para importar", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("La tabla temporal de importación en CuentasPorCobrar no existe. Verifique la configuración de Catálogos.")
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error: {0}", ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            If Not IsNothing(CNDB_DESTINO) AndAlso Not IsNothing(CNDB_ORIGEN) Then
                CNDB_DESTINO.Close()
                CNDB_ORIGEN.Close()
            End If
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lets other code show status text, with an immediate repaint.
    ''' </summary>
    Public Sub SetProgramMessage(Message As String)
        ProgramMessageBarStaticItem.Caption = Message
        Application.DoEvents()
    End Sub

    Private Function GetMonth(nombreMes As String) As Integer
        ' Matches Spanish month names without regard to case. Any other text, including a name in
        ' another language, yields 0.
        Select Case nombreMes.ToLower()
            Case "enero"
                Return 1
            Case "febrero"
                Return 2
            Case "marzo"
                Return 3
            Case "abril"
                Return 4
            Case "mayo"
                Return 5
            Case "junio"
                Return 6
            Case "julio"
                Return 7
            Case "agosto"
                Return 8
            Case "septiembre"
                Return 9
            Case "octubre"
                Return 10
            Case "noviembre"
                Return 11
            Case "diciembre"
                Return 12
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Shared by InitData, the filter handler and the import loop. It starts as an empty table, not
    ''' Nothing.
    ''' </summary>
    Dim dt As New DataTable

    Public Function InitData(anio As Integer, mes As Integer) As DataTable

        Dim dal As New BusinessLayer.CLS_ComprobanteBAL
        dt = dal.GetComprobantesNoEnviadosConcentradorTable(anio, mes)

        ' The column is added only when absent, so repeated loads of a table that already has it
        ' do not fail on a duplicate column.
        If Not dt.Columns.Contains("FEC510011") Then
            dt.Columns.Add("FEC510011", Type.GetType("System.String"))
        End If

        GridControl1.DataSource = dt
        GridControl1.RefreshDataSource()

        Return dt

    End Function

    Private Sub FiltrarBarTool_Click(sender As Object, e As ItemClickEventArgs) Handles Procesar.ItemClick

        ' EditValue is converted implicitly to Integer. The month text is turned back into a
        ' number through GetMonth.
        Dim id_year As Integer = BarPeriodoControl.EditValue
        Dim id_month As Integer = GetMonth(BarMesControl.EditValue.ToString)

        InitData(id_year, id_month)

        If Not IsNothing(dt) AndAlso dt.Rows.Count = 0 Then
            MessageBox.Show("No hay periodo seleccionado para importar", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        GridControl1.DataSource = dt
        GridControl1.RefreshDataSource()

    End Sub

End Class
