Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Pasos que siguen a la cancelación de un comprobante emitido (xFEC540011, xFEC540112): su baja
    ''' en el archivo (Guardata), la póliza de la cancelación y el envío del acuse.
    ''' </summary>
    Partial Public Class CLS_CancelacionCFDI

        ''' <summary>
        ''' Interfaz con el archivo (Guardata) con la que se da de baja el comprobante.
        ''' </summary>
        Public Property Interface2Guardata As eFacturasWinForms.CLS_Interface2Guardata

        ''' <summary>
        ''' Acciones de la rejilla de emitidos con las que se envía el acuse.
        ''' </summary>
        Public Property InvoiceFunctions As eFacturasWinForms.CLS_Invoices

        ''' <summary>
        ''' Da de baja el comprobante UUID en el archivo (Guardata) del proyecto dado. Cancelado: quedó
        ''' cancelado en el archivo; Reversado: ya estaba dado de alta allí y su alta se revirtió.
        ''' </summary>
        Public Sub CancelarEnGuardata(ByVal UUID As String, ByVal IdGuardataProject As Integer, ByRef Cancelado As Boolean, ByRef Reversado As Boolean)
            Cancelado = False
            Reversado = False
            Dim Conexion As String = eFacturasWinForms.GetProjectConnectionString(IdGuardataProject)
            If Conexion = String.Empty Then Throw New Exception(String.Format("No existe el proyecto {0} del archivo (Guardata).", IdGuardataProject))
            If Interface2Guardata Is Nothing Then Interface2Guardata = New eFacturasWinForms.CLS_Interface2Guardata
            Dim Registro = New Business.CLS_gMaestraBAL().GetEntityObjectsByUUID(UUID, Conexion)
            Dim Nuevos As Integer = 0
            Dim Errores As Hashtable = Interface2Guardata.StartCancelacion(UUID, Conexion, Nothing, "Cancelación", Nuevos)
            If Errores IsNot Nothing AndAlso Errores.Count > 0 Then
                Throw New Exception(String.Join(Environment.NewLine, Errores.Values.Cast(Of Object)().Select(Function(m) CStr(m))))
            End If
            Cancelado = True
            Reversado = Registro IsNot Nothing AndAlso Registro.ID > 0
        End Sub

        ''' <summary>
        ''' Póliza de la cancelación del comprobante de esa serie y folio: un abono por su total a la
        ''' cuenta del cliente. Devuelve el texto a mostrar (vacío cuando se contabilizó).
        ''' </summary>
        Public Function ContabilizarCancelacion(ByVal Serie As String, ByVal Folio As Integer) As String
            Dim Contabiliza As New Procesos.CLS_ContabilizaBAL()
            Contabiliza.ContabilizaNotaDeCredito("CA", Contabiliza.ObtenInfoFACTURA(Serie, CStr(Folio)))
            Return String.Empty
        End Function

        ''' <summary>
        ''' Envía por correo el acuse de cancelación del comprobante con las acciones de la rejilla.
        ''' Devuelve el texto a mostrar (vacío cuando se envió).
        ''' </summary>
        Public Function EnviarAcuse(ByVal Comprobante As CLS_ComprobanteInfo) As String
            If InvoiceFunctions Is Nothing Then InvoiceFunctions = New eFacturasWinForms.CLS_Invoices
            If InvoiceFunctions.SendAcuseByMailSelector(Comprobante) = 1 Then Return String.Empty
            Return String.Format("No se envió el acuse de cancelación del comprobante {0}-{1}.", Comprobante.FolioSeries, Comprobante.FolioNumber)
        End Function

    End Class

End Namespace
