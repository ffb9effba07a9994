Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.Aldevia

    ''' <summary>
    ''' Contabilización de las facturas de cobro (cuentas por cobrar) por póliza.
    ''' </summary>
    Public Class CLS_ContabilizaBAL

        Public Property ConnectionString As String

        ''' <summary>
        ''' La póliza de una factura emitida (su renglón del grid: RFCReceptor, Serie, Folio, Total):
        ''' cargo a la cuenta del cliente y abono a la primera cuenta de ventas del catálogo; con
        ''' Cancelacion, al revés. Toma el folio dado y lo avanza; con Auxiliar, además deja cada
        ''' movimiento en el encabezado del libro (HeaderTable) para exportarlo.
        ''' </summary>
        Public Function ContabilizaPFCxC_ALDEVIAPOLIZA_AUX(ByVal Libro As CLS_BookDataset, ByVal Fecha As Date, ByRef Folio As Integer, ByVal Factura As DataRow,
                                                          ByVal Concepto As String, ByVal Cancelacion As Boolean, ByVal Auxiliar As Boolean) As List(Of CLS_PolizaInfo)
            Dim Valor = Function(Columna As String) If(Factura.Table.Columns.Contains(Columna) AndAlso Not IsDBNull(Factura(Columna)), Factura(Columna).ToString(), String.Empty)
            Dim Cliente As CLS_ClientInfo = New Client() With {.ConnectionString = ConnectionString}.GetClient(Valor("RFCReceptor"))
            Dim Ventas As CLS_CuentaContableInfo = New CLS_AccountingSystemBAL() With {.ConnectionString = ConnectionString}.GetEntityObjects("Ventas").FirstOrDefault()
            Dim Total As Decimal
            Decimal.TryParse(Valor("Total"), Total)
            Dim Poliza As String = Folio.ToString()
            Folio += 1
            Dim Movimientos As New List(Of CLS_PolizaInfo) From {
                New CLS_PolizaInfo With {.Poliza = Poliza, .Fecha = Fecha, .Concepto = Concepto, .CveCta = If(Cliente Is Nothing, String.Empty, Cliente.CveCtaContable),
                                         .Serie = Valor("Serie"), .Folio = Valor("Folio"), .Cargo = If(Cancelacion, 0D, Total), .Abono = If(Cancelacion, Total, 0D)},
                New CLS_PolizaInfo With {.Poliza = Poliza, .Fecha = Fecha, .Concepto = Concepto, .CveCta = If(Ventas Is Nothing, String.Empty, Ventas.CveCtaContable),
                                         .Serie = Valor("Serie"), .Folio = Valor("Folio"), .Cargo = If(Cancelacion, Total, 0D), .Abono = If(Cancelacion, 0D, Total)}}
            If Auxiliar AndAlso Libro IsNot Nothing Then
                If Libro.HeaderTable Is Nothing Then
                    Libro.HeaderTable = New DataTable("Polizas")
                    For Each Columna As String In {"Poliza", "Fecha", "Concepto", "CveCta", "Serie", "Folio", "Cargo", "Abono"}
                        Libro.HeaderTable.Columns.Add(Columna)
                    Next
                End If
                For Each m As CLS_PolizaInfo In Movimientos
                    Libro.HeaderTable.Rows.Add(m.Poliza, m.Fecha, m.Concepto, m.CveCta, m.Serie, m.Folio, m.Cargo, m.Abono)
                Next
            End If
            Return Movimientos
        End Function

    End Class

End Namespace
