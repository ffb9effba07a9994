' Sets up the invoice helper, an empty process message and the current month and year when an
' instance is created, then runs the designer initialization.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.Satelites.Facturak.Libreria
Imports CFDV33.Comprobante
Imports LORVAVEX.MINETRA.Satelites.Facturak.Administracion

Partial Public Class xFEC500110

    Private _Seleccion As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private dtbCheckeditems As DataTable
    Private _Permisos As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS
    Private _ClsInvoices As CLS_Invoices
    Private _RFCUsuario As String
    Private RutaGuardado As String
    Private RutaXML As String
    Private _TipoComprobante As Integer
    Private Mensaje_Proceso As String
    Private _CLSRecepcionPagos As CLS_RecepcionPagos

    Dim _PeriodoActual As Integer
    Dim _AnioActual As Integer

#Region "     LOAD "

    ''' <summary>
    ''' These fields get their values before InitializeComponent, so they already hold them while
    ''' the designer code runs.
    ''' </summary>
    Public Sub New()

        _ClsInvoices = New CLS_Invoices
        Mensaje_Proceso = String.Empty


        ' Month (1 to 12) and year are taken at construction, so an instance created in March
        ' holds 3.
        _PeriodoActual = Now.Month
        _AnioActual = Now.Year
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
    End Sub

#End Region

End Class
