' Shows the SAT folio series in a grid, with toolbar actions to download the monthly folio file,
' rebuild the folio tables, search, print and export to Excel. Load fills the grid once through
' CLS_SerieBAL, and the delete and download actions use the same business class. The load, Excel,
' print and download handlers share the bEnableEvents flag as a busy guard. Each one sets it
' False, shows a wait cursor and status text, and restores all three in Finally so that a failure
' cannot leave the form locked. SetProgramMessage is the route for status-bar text.
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.EVRERA
Imports LORVAVEX.EVRERA.GLOBAL
Imports DevExpress.XtraBars

Public Class xFEC240310

    ''' <summary>
    ''' Reads and writes the status bar item's caption directly with no backing field, so assigning
    ''' Name in Load shows the form's control name in the bar.
    ''' </summary>
    Public Property FormName() As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(ByVal value As String)
            FormNameBarStaticItem.Caption = value
        End Set
    End Property

    Private Sub xFEC240310_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' bStart limits the setup to the first Load, and bEnableEvents keeps it from running while
        ' another guarded action is in progress.
        If bStart = True Then
            bStart = False
            If bEnableEvents = True Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor

                Text = CLS_Help.GetSystemTitle()
                FormName = Name

                Try
                    VersionBarStaticItem.Caption = System.Windows.Forms.Application.ProductVersion

                    ' The user name replaces the caption only when a user is set and the name is
                    ' not empty; otherwise the caption keeps its designer text.
                    If gUsuario IsNot Nothing AndAlso Not String.IsNullOrEmpty(gUsuario.Nombre) Then
                        UserNameBarStaticItem.Caption = gUsuario.Nombre
                        ProgramMessageBarStaticItem.Caption = String.Empty
                    End If

                    Dim serieBAL = New BusinessLayer.CLS_SerieBAL()

                    ' When the folio table is missing, this raises the download button's click
                    ' before the grid is bound.
                    If Not serieBAL.SatFoliosTableExists() Then
                        btnDownloadFile.PerformClick()
                    End If

                    GridControl1.DataSource = serieBAL.GetSeriesListadoTable()

                Catch ex As Exception
                    ' Any failure in the version, user or grid setup ends up here, and the Finally
                    ' block still clears the status text and re-enables events.
                    MessageBox.Show(String.Format("Ocurrió un error general al leer las series activas. " + vbCrLf + "El sistema ha generado el siguiente mensaje: {0}", ex.Message))
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub BarButtonExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub btnDeleteExistingSeries_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If MessageBox.Show("Al ejecutar esta opción se eliminarán todas las series y folios existentes. Se recomienda hacer un respaldo de la base de datos antes de continuar. ¿Desea continuar?", "Folios del SAT", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then

            Dim serieBAL = New BusinessLayer.CLS_SerieBAL()

            ' The local copy goes in TempFiles beside the executable, so StartupPath C:\App gives
            ' C:\App\TempFiles\SatFoliosTables.config. The directory is created first so the
            ' download has somewhere to write.
            Dim sPath As String = String.Format("{0}", System.Windows.Forms.Application.StartupPath)
            Dim sFileDirectory As String = "\TempFiles"
            Dim sLocalDirectory As String = sPath.Trim + sFileDirectory.Trim
            If (Not System.IO.Directory.Exists(sLocalDirectory)) Then
                System.IO.Directory.CreateDirectory(sLocalDirectory)
            End If

            Dim sLocalFile As String = "SatFoliosTables.config"
            Dim sLocalCopy As String = String.Format("{0}\SatFoliosTables.config", sLocalDirectory)

            ' This runs outside the Try, so an exception from the download leaves the handler
            ' before any table is touched.
            EVRERA.BusinessLayer.CLS_FTP.DownLoadFile(sLocalFile, sLocalCopy, String.Empty, String.Empty)

            Try
                Dim serieBal2 = New BusinessLayer.CLS_SerieBAL
                ' Rebuilds the folio tables from the downloaded file; the confirmation above warns
                ' that this removes all existing series and folios.
                serieBal2.CreateFoliosSATDatabaseTables(sLocalCopy)

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al eliminar los datos. El sistema ha generado el siguiente mensaje: " + vbCrLf + "{0}", ex.Message))
                ' Finally runs before this Return, so the grid is rebound even after a failure,
                ' but the success message is skipped.
                Return
            Finally
                GridControl1.DataSource = serieBAL.GetSeriesListadoTable()
            End Try

            MessageBox.Show("Los datos se han borrado exitosamente.", "Eliminar datos existentes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnFind_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnFind.ItemClick
        GridView1.ShowFindPanel()
    End Sub

    Private Sub btnClose_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnClose.ItemClick
        Me.Close()
    End Sub

    Private Sub btnExcel_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnExcel.ItemClick
        ' Ignores the click while another guarded action holds bEnableEvents, which stops a second
        ' export from starting during the first.
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage("Generando archivo de Excel...")
                Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al generar el excel. El sistema ha generado el siguiente mensaje: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnPrint.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage("Generando impresión...")
                ' Opens the grid's print preview; the guard and status text stay in place until
                ' the preview call returns.
                GridControl1.ShowPrintPreview()
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al generar la impresión. El sistema ha generado el siguiente mensaje: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnDownload_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDownloadFile.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Downloading is allowed only on the machine that hosts the database server named
                ' in CONFIG; every other terminal gets the warning below.
                If (CoreFoundation.Common.BusinessLayer.CLS_SQL.MachineIsDatabaseServer(CONFIG.Server, CONFIG.Username, CONFIG.Password, CONFIG.DbSystem)) Then
                    If MessageBox.Show("Esta acción descargará el archivo mensual de folios, ignorando los folios existentes. ¿Desea continuar?", "Descargar folios", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        SetProgramMessage("Descargando archivo desde el sitio del SAT...")

                        Dim serieBAL = New BusinessLayer.CLS_SerieBAL
                        ' The success message appears only when DownloadFoliosFromSAT returns
                        ' True; a False result shows nothing.
                        If serieBAL.DownloadFoliosFromSAT() Then
                            MessageBox.Show("La descarga del archivo catálogo fue exitosa.", "Folios del SAT", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    MessageBox.Show("Esta operación sólo es posible desde la terminal que cuenta con la base de datos." + vbCrLf + "Se recomienda consultar con el administrador del sistema.", "Descarga imposible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al descargar el archivo excel de los catálogos de claves de productos y servicios. El sistema ha generado el siguiente mensaje: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Public Sub SetProgramMessage(ByVal Message As String)
        ProgramMessageBarStaticItem.Caption = Message
        ' Pumps pending window messages so the new caption paints even though the caller keeps the
        ' UI thread busy afterwards.
        Application.DoEvents()
    End Sub

    Public Function chkifTableExists(ByVal table_name As String) As Boolean
        ' Reads the configuration only when it is missing or its system connection string is
        ' blank, so later calls reuse the loaded CONFIG.
        If CONFIG Is Nothing OrElse CONFIG.SystemConnectionString.Trim = String.Empty Then
            CONFIG = New EVRERA.BusinessLayer.CLS_Config99("")
            CONFIG.Read()
        End If
        Dim cnt As Integer = 0

        Try
            ' Counts user tables (type 'U') with the given name in sysobjects. Single quotes are
            ' doubled to keep the literal intact, so O'Brien becomes 'O''Brien'.
            cnt = CInt(EVRERA.DataAccess.SqlHelper.ExecuteScalar("SELECT COUNT(*) FROM sysobjects WHERE type = 'U' AND name = '" & Replace(table_name, "'", "''") & "'", CONFIG.CONN_STRING_BOOK))
            If cnt > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' After the message the function ends without a Return, so Visual Basic returns the
            ' Boolean default, False.
            MessageBox.Show("Error en " + ex.TargetSite.Name + ": " + ex.Message, "Abrir la tabla por excepción", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
