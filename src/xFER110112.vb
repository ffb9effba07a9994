' A form that loads a Crystal Reports file from disk, fills it with a dataset and parameters, and
' shows it in a viewer. From the viewer the report can be exported to a timestamped PDF, which is
' handed to a dialog along with an email address. When the form closes, the QR code stored for the
' current voucher is deleted. The caller must set RPTPath, ReportSource, ComprobanteInfo and, if
' needed, IdPAG, Pre_pago and the three seal strings before the form loads, because Load reads
' them only once.
Imports srvBusinessLayer = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports LORVAVEX.PROCNASA.GLOBAL
Imports System.Environment
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Public Class xFER110112
    Inherits WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' The dataset bound to the report in Load; it may be Nothing, and CheckReportValues does not
    ''' reject that.
    ''' </summary>
    Private m_ReportSource As DataSet
    ''' <summary>
    ''' Path of the .rpt file; Load continues only when this is non-blank and names an existing
    ''' file.
    ''' </summary>
    Private m_RPTPath As String = String.Empty

    ''' <summary>
    ''' When True, Load passes the three seal strings as report parameters; otherwise they are not
    ''' used.
    ''' </summary>
    Private m_bPre_pago As Boolean = False

    Private m_sCertificateSerialNumber As String = String.Empty
    Private m_sDigitalSeal As String = String.Empty
    Private m_sOriginalString As String = String.Empty

#Region "Properties"

    Public Property ReportSource() As DataSet
        Get
            Return m_ReportSource
        End Get
        Set(ByVal value As DataSet)
            m_ReportSource = value
        End Set
    End Property

    Public Property RPTPath() As String
        Get
            Return m_RPTPath
        End Get
        Set(ByVal value As String)
            m_RPTPath = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies data to LoadQRCodeParameters during Load, the email address for the PDF dialog, and
    ''' the record whose QR code is deleted on close; the print handler reads its Email with no
    ''' Nothing check.
    ''' </summary>
    Public Property ComprobanteInfo() As CLS_ComprobanteInfo

    ''' <summary>
    ''' Sent as report parameter P_PAG only when greater than zero; at its default of 0 the
    ''' parameter is left unset.
    ''' </summary>
    Public Property IdPAG As Integer


    Public Property Pre_pago() As Boolean
        Get
            Return m_bPre_pago
        End Get
        Set(ByVal value As Boolean)
            m_bPre_pago = value
        End Set
    End Property

    Public Property DigitalSeal() As String
        Get
            Return m_sDigitalSeal
        End Get
        Set(ByVal value As String)
            m_sDigitalSeal = value
        End Set
    End Property

    Public Property CertificateSerialNumber() As String
        Get
            Return m_sCertificateSerialNumber
        End Get
        Set(ByVal value As String)
            m_sCertificateSerialNumber = value
        End Set
    End Property

    Public Property OriginalString() As String
        Get
            Return m_sOriginalString
        End Get
        Set(ByVal value As String)
            m_sOriginalString = value
        End Set
    End Property

#End Region

#Region " Report Viewer Methods "


    ''' <summary>
    ''' Our Form load function
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub xFER110112_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Me.Load

        Dim _newReport As New ReportDocument
        ' Starts as Nothing and receives the thread's culture before en-US is applied, so the
        ' Finally block can put the original culture back.
        Dim _saveCulture As System.Globalization.CultureInfo = Nothing

        Try

            Me.Text = UTI_BAL.GetMethodDescription
            Me.FormNameBarStaticItem.Caption = Me.Name

            ' Save current value of CurrentCulture 
            ' property in a temporary variable. 
            _saveCulture = System.Threading.Thread.CurrentThread.CurrentCulture

            ' Set CurrentCulture property to culture
            ' for English (United States).
            System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

            ' CheckReportValues shows its own message when the report is missing, so a False
            ' result just leaves the viewer empty.
            If CheckReportValues() = True Then


                Me.SetProgramMessage("Cargando el Reporte Seleccionado..")

                ' The report definition must be loaded before SetDataSource and SetParameterValue,
                ' which act on it.
                _newReport.Load(m_RPTPath)

                Me.SetProgramMessage("Poblando el Reporte Seleccionado..")

                _newReport.SetDataSource(m_ReportSource)

                If IdPAG > 0 Then
                    _newReport.SetParameterValue("P_PAG", IdPAG)
                End If

                If m_bPre_pago = True Then

                    ' The loaded .rpt must define these three parameter names for the calls to
                    ' succeed.
                    _newReport.SetParameterValue("pSealNumber", CertificateSerialNumber)
                    _newReport.SetParameterValue("pDigitalSeal", DigitalSeal)
                    _newReport.SetParameterValue("pOriginalString", OriginalString)

                End If

                Me.SetProgramMessage("Cargando Parámetros de Impresión.. ")

                Dim _BalObject As New srvBusinessLayer.CLS_ComprobanteBAL
                ' QR code parameters are applied to the same report object before it is handed to
                ' the viewer.
                _BalObject.LoadQRCodeParameters(_newReport, ComprobanteInfo)


                Me.SetProgramMessage("Cargando la Visualización del Reporte..")

                ' Assigning the report to the viewer is what later lets ExportReport get it back
                ' from CrystalReportViewer1.
                Me.CrystalReportViewer1.ReportSource = _newReport

            End If

        Catch ex As Exception
            ' ex.ToString shows the stack trace as well as the message.
            MessageBox.Show(ex.ToString)
        Finally
            ' Restore saved culture
            System.Threading.Thread.CurrentThread.CurrentCulture = _saveCulture

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when RPTPath is non-blank after trimming and the file exists; for example,
    ''' a path of "  " trims to empty and returns False. The dataset check does not affect the
    ''' result.
    ''' </summary>
    Private Function CheckReportValues() As Boolean

        Try

            If m_ReportSource IsNot Nothing Then
                Dim _TableCount As Integer
                _TableCount = m_ReportSource.Tables.Count

            End If

            ' The Nothing test comes first, so Trim is never called on Nothing.
            If Me.m_RPTPath Is Nothing = False AndAlso Me.m_RPTPath.Trim <> String.Empty Then

                If IO.File.Exists(RPTPath) = False Then
                    MessageBox.Show("No existe el Reporte Seleccionado.")
                    Return False
                End If
            Else
                MessageBox.Show("No existe el Reporte Seleccionado.")
                Return False
            End If

            Return True

        Catch ex As Exception
            Console.WriteLine("Error en la Asignacion de Variales: " & ex.Message)
            Throw ex
        End Try

    End Function
#End Region
#Region " Export Functions "
    Private Sub bbiPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrint.ItemClick
        ' bEnableEvents is cleared while the handler runs, so a second click is ignored until
        ' Finally sets it back, even after an error.
        If bEnableEvents = True Then
            bEnableEvents = False
            Try
                Me.SetProgramMessage("Generando el Documento del Exportación..")
                ' The file name is the current time as fourteen digits followed by _TmpReport.pdf
                ' in the current directory, so exports made in different seconds get different
                ' names.
                Dim _destinationFile As String = IO.Path.Combine(CurrentDirectory, String.Format("{0}_TmpReport.pdf", Format(Now, "yyyyMMddHHmmss")))
                ExportReport(ExportFormatType.PortableDocFormat, _destinationFile)
                ' The Using block disposes the dialog once ShowDialog returns.
                Using _RPFER110112 As New xFER120010
                    _RPFER110112.FileName = _destinationFile
                    _RPFER110112.Email = Me.ComprobanteInfo.Email
                    _RPFER110112.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Exports whatever report the viewer currently holds to a disk file in the requested format.
    ''' </summary>
    Private Sub ExportReport(ByVal destinationFormatType As ExportFormatType, ByVal thisFileName As String)
        Try

            'Also need to make sure the CrystalReportViewer has viewed the Report
            Reports = CType(CrystalReportViewer1.ReportSource, ReportDocument)
            ' Reports is taken from the viewer, so this works only after Load has assigned a
            ' report.
            Dim exportOpts As New DiskFileDestinationOptions
            exportOpts.DiskFileName = thisFileName
            With Reports
                .ExportOptions.ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                ' PdfRtfWordFormatOptions is set whatever destinationFormatType is passed.
                .ExportOptions.FormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
                .ExportOptions.ExportFormatType = destinationFormatType
                .ExportOptions.DestinationOptions = exportOpts
                .Export()
            End With

            exportOpts = Nothing
        Catch ex As Exception
            ' The error is shown here and not rethrown, so the caller carries on after a failed
            ' export.
            MessageBox.Show(String.Format("Hubo un error al exportar el archivo: [{0}].", ex.Message))
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' On every close, deletes the QR code stored for the current ComprobanteInfo, using the system
    ''' connection string.
    ''' </summary>
    Private Sub xFER110112_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim _QRCodeBAL As New CLS_QRCodeBAL With {.ConnectionString = CONFIG.SystemConnectionString}
        _QRCodeBAL.DeleteQRCode(_ComprobanteInfo)
    End Sub

End Class
