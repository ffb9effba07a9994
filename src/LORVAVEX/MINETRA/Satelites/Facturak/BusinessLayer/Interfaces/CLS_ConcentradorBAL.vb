Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Configuración del envío de un libro al concentrador (tabla FACTURAK_CONCENTRADOR): el
    ''' proyecto raíz, cuya base de datos es el concentrador, y la fecha del último proceso.
    ''' </summary>
    Public Class CLS_ConcentradorConfigInfo
        Public Property idProyectoRaiz As Integer
        Public Property fechaProceso As DateTime
    End Class

    ''' <summary>
    ''' Envío de las cuentas por cobrar (comprobantes del periodo) al concentrador de la empresa
    ''' (xFEC510011).
    ''' </summary>
    Public Class CLS_ConcentradorBAL

        Private Const BookName As String = "cuentasporcobrar"

        ''' <summary>
        ''' La configuración del concentrador de las cuentas por cobrar; una vacía si no la hay.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_ConcentradorConfigInfo
            Dim dt As DataTable = Query("SELECT idProyectoRaiz, fechaProceso FROM FACTURAK_CONCENTRADOR WHERE Libro = @Libro", "Libro", BookName)
            Return If(dt.Rows.Count = 0, New CLS_ConcentradorConfigInfo, ToList(Of CLS_ConcentradorConfigInfo)(dt)(0))
        End Function

        ''' <summary>
        ''' Guarda la configuración del concentrador del libro.
        ''' </summary>
        Public Sub Update(ByVal Config As CLS_ConcentradorConfigInfo, ByVal Libro As String)
            Execute("INSERT INTO FACTURAK_CONCENTRADOR (Libro, idProyectoRaiz, fechaProceso) VALUES (@Libro, @Proyecto, @Fecha) " &
                  "ON CONFLICT (Libro) DO UPDATE SET idProyectoRaiz = @Proyecto, fechaProceso = @Fecha",
                  "Libro", Libro, "Proyecto", Config.idProyectoRaiz, "Fecha", Config.fechaProceso)
        End Sub

        ''' <summary>
        ''' Copia el comprobante del renglón (GetComprobantesNoEnviadosConcentradorTable) de la base
        ''' de origen a la del concentrador (Destino) y lo marca enviado en el origen.
        ''' </summary>
        Public Sub InsertToHub(ByVal Registro As DataRow, ByVal Proyecto As CLS_ProjectInfo, ByVal Config As CLS_ConcentradorConfigInfo, ByVal Origen As String, ByVal Destino As String)
            Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteBAL With {.ConnectionString = Origen}.GetComprobante(New CLS_ComprobanteInfo With {.Id = CInt(Registro("Id"))})
            If comprobante Is Nothing Then Throw New Exception(String.Format("No existe el comprobante {0}.", Registro("Id")))
            comprobante.Id = 0
            Call New CLS_ComprobanteBAL With {.ConnectionString = Destino}.Save(comprobante)
            QueryOn(Origen, "UPDATE FACTURAK_COMPROBANTES SET EnviadoConcentrador = true, FechaEnvioConcentrador = now() WHERE Id = @Id", "Id", CInt(Registro("Id")))
        End Sub

    End Class

End Namespace
