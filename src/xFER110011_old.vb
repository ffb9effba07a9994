' Shows a Crystal Reports file in a viewer control when the form loads. Callers set RPTPath,
' ReportSource and ComprobanteInfo before showing the form, because everything happens in the Load
' handler. That handler validates the inputs, then loads the report file, binds it to the DataSet,
' fills the QR code parameters and hands the document to the viewer. The thread culture is
' switched to en-US for the whole load and put back afterwards.
Imports CrystalDecisions.CrystalReports.Engine
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.EVRERA.GLOBAL

Public Class xFER110011_old

#Region " Declarations "

    ''' <summary>
    ''' Data bound to the report. A null DataSet, or one with no tables, stops the report from
    ''' loading.
    ''' </summary>
    Dim _ReportSource As DataSet

    Dim _RPTPath As String = String.Empty

    Dim _ComprobanteInfo As CLS_ComprobanteInfo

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

#End Region

#Region " Internal methods "

    Private Sub xFER110011_old_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rd As New ReportDocument
        Dim currentCulture As System.Globalization.CultureInfo = Nothing

        Try
            Me.StatusStrip1.Items(0).Text = MyBase.Name

            currentCulture = System.Threading.Thread.CurrentThread.CurrentCulture
            ' Makes the report load, binding and QR steps format numbers and dates with en-US
            ' rules. The Finally block restores the saved culture whether or not loading succeeds.
            System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

            '
            ' Si se logra validar satisfactoriamente el reporte, comenzar el proceso
            ' de carga y visualización del reporte indicado.
            '
            If ValidReportSource() Then
                rd.Load(_RPTPath)
                rd.SetDataSource(_ReportSource)

                ' Crear los códigos QRCode
                Dim QRCodeBal As New CLS_ComprobanteBAL()
                ' Runs after SetDataSource, on the same document, so the QR parameters are set on
                ' the report that the viewer shows. It uses the ComprobanteInfo set by the caller.
                QRCodeBal.LoadQRCodeParameters(rd, ComprobanteInfo)

                Me.crvr01.ReportSource = rd

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = currentCulture
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after telling the user why, checking in this order: no DataSet or no tables,
    ''' then a blank or missing path, then a path whose file does not exist. Only the first failing
    ''' check is reported.
    ''' </summary>
    Private Function ValidReportSource() As Boolean
        Try

            If _ReportSource Is Nothing OrElse _ReportSource.Tables.Count <= 0 Then
                MessageBox.Show("No existe información para mostrar.")
                Return False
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
            ' Any unexpected error is written to the console and thrown again, so the Load
            ' handler's Catch shows it in a message box.
            Throw ex
        End Try

    End Function

#End Region

End Class
