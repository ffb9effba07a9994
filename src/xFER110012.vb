' Shows a Crystal Reports file in a viewer and lets the user email it as a PDF. Callers set
' RPTPath, ReportSource, ComprobanteInfo and optionally IdPAG before the form loads. On load the
' report path is validated, the file is loaded and bound to the DataSet, IdPAG is passed when
' positive, and QR code parameters are filled before the document goes to the viewer, with status
' messages between steps. The email button exports the document held by the viewer to a PDF and
' opens xFER120010 with that file. Closing the form deletes the QR code data for the same
' ComprobanteInfo.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports LORVAVEX.EVRERA.GLOBAL
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports System.IO

Public Class xFER110012


#Region " Declarations "
    Dim _ReportSource As DataSet

    Dim _RPTPath As String = String.Empty

    Dim _ComprobanteInfo As CLS_ComprobanteInfo

    ''' <summary>
    ''' Passed to the report only when it is greater than zero. The default of 0 leaves the report's
    ''' IdPAG parameter untouched.
    ''' </summary>
    Dim _IdPAG As Integer


#End Region


#Region " Constructors "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Properties "
    Public Property ReportSource() As DataSet
        Get
            Return _ReportSource
        End Get
        Set(ByVal Value As DataSet)
            _ReportSource = Value
        End Set
    End Property

    Public Property RPTPath() As String
        Get
            Return _RPTPath
        End Get
        Set(ByVal Value As String)
            _RPTPath = Value
        End Set
    End Property

    Public Property ComprobanteInfo() As CLS_ComprobanteInfo
        Get
            Return _ComprobanteInfo
        End Get
        Set(ByVal Value As CLS_ComprobanteInfo)
            _ComprobanteInfo = Value
        End Set
    End Property

    Public Property IdPAG() As Integer
        Get
            Return _IdPAG
        End Get

        Set(ByVal value As Integer)
            _IdPAG = value
        End Set
    End Property
#End Region


#Region " Internal methods "

    Private Sub xFER110012_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rd As New ReportDocument
        Dim currentCulture As System.Globalization.CultureInfo = Nothing

        Try
            Me.Text = ShowFormName()
            FormNameBarStaticItem.Caption = MyBase.Name

            currentCulture = System.Threading.Thread.CurrentThread.CurrentCulture
            ' The thread culture stays en-US for the load steps below and is restored in Finally.
            ' Exports done later run under the user's culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

            '
            ' Si se logra validar satisfactoriamente el reporte, comenzar el proceso
            ' de carga y visualización del reporte indicado.
            '
            If ValidReportSource() Then
                SetProgramMessage("Cargando reporte...")

                rd.Load(_RPTPath)

                SetProgramMessage("Definiendo formato del reporte...")

                rd.SetDataSource(_ReportSource)

                If IdPAG > 0 Then

                    ' The report file must define a parameter with exactly this name. For example,
                    ' IdPAG = 15 sets that parameter to 15, while 0 or -1 skips this call.
                    rd.SetParameterValue("IdPAG", IdPAG)

                End If

                SetProgramMessage("Generando codigos QR.")

                ' Crear los códigos QRCode
                Dim QRCodeBal As New CLS_ComprobanteBAL()
                QRCodeBal.LoadQRCodeParameters(rd, ComprobanteInfo)

                SetProgramMessage("Cargando datos...")

                Me.CrystalReportViewer1.ReportSource = rd

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = currentCulture
        End Try
    End Sub

    ''' <summary>
    ''' Only the path decides the result here. A null or empty DataSet passes, and the table count
    ''' taken below has no effect on the return value.
    ''' </summary>
    Private Function ValidReportSource() As Boolean
        Try

            If _ReportSource IsNot Nothing Then
                Dim nTables As Integer = _ReportSource.Tables.Count
            End If

            If Not (_RPTPath Is Nothing) AndAlso Not (_RPTPath.Trim = String.Empty) Then
                If Not System.IO.File.Exists(RPTPath) Then
                    MessageBox.Show("El reporte no fue encontrado.")
                    Return False
                End If
            Else
                MessageBox.Show("Especifique el reporte a visualizar.")
                Return False
            End If

            Return True

        Catch ex As Exception
            Console.WriteLine("Error al validar la fuente de datos del reporte. " & ex.Message)
            Throw ex
        End Try

    End Function

    Private Sub BarButtonEnviarEmail_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEnviarEmail.ItemClick

        ' The flag blocks a second send from starting while one is still running. The Finally
        ' block sets it back so that a failed send does not leave the button dead.
        If bEnableEvents Then
            bEnableEvents = False

            Dim sFileName As String

            Try
                ' The temporary PDF is named after the current time to the second, in the form
                ' dd-MMM-yyyy-hh-mm-ss. It is written to the process's current directory, and the
                ' month abbreviation follows the current culture.
                SetProgramMessage("Procesando envio de Email...")

                ' Archivo PDF Temporal
                sFileName = Path.Combine(Environment.CurrentDirectory, String.Format("{0}.Pdf", Format(Now, "dd-MMM-yyyy-hh-mm-ss")))

                ' Exportar a Pdf
                myExportToPdf(ExportFormatType.PortableDocFormat, sFileName)

                ' Enviar por Mail
                Using frm As New xFER120010
                    With frm
                        .FileName = sFileName
                        ' ComprobanteInfo must be set. If it is Nothing, the resulting exception
                        ' is caught and its message is shown.
                        .Email = ComprobanteInfo.Email

                        ' The dialog is modal, so the Using block disposes the form only after the
                        ' user closes it.
                        .ShowDialog()
                    End With
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)

                Cursor = Cursors.Default
                bEnableEvents = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Writes the document currently held by the viewer to fileName, in the format given by
    ''' exportType, through a disk-file destination. Errors are shown and not rethrown, so the email
    ''' click goes on to open the mail form even when the export fails.
    ''' </summary>
    Private Sub myExportToPdf(ByVal exportType As ExportFormatType, ByVal fileName As String)
        Try
            ' This is the same ReportDocument the Load handler gave the viewer. If loading never
            ' set it, the export below fails and the Catch reports the error.
            CrystalReportSource1 = CType(Me.CrystalReportViewer1.ReportSource, ReportDocument)

            Dim diskOptions As New DiskFileDestinationOptions With {.DiskFileName = fileName}

            With CrystalReportSource1
                .ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                .ExportOptions.FormatOptions = New PdfRtfWordFormatOptions()
                .ExportOptions.ExportFormatType = exportType
                .ExportOptions.DestinationOptions = diskOptions
                .Export()
            End With

            diskOptions = Nothing

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al exportar el reporte: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every close, including when loading failed. It deletes the QR code records for
    ''' _ComprobanteInfo through the system connection string.
    ''' </summary>
    Private Sub xFER110012_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim objBal As New CLS_QRCodeBAL With {.ConnectionString = CONFIG.SystemConnectionString}
        objBal.DeleteQRCode(_ComprobanteInfo)
    End Sub

#End Region

End Class
