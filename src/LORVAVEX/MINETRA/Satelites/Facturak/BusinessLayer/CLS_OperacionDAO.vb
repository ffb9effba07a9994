Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Acceso a las operaciones de facturación del libro de una serie (tablas FACTURAK_OPERACIONES
    ''' y FACTURAK_OPERACIONES_DETALLE), por medio de CLS_OperacionBAL.
    ''' </summary>
    Public Class CLS_OperacionDAO

        ''' <summary>
        ''' Agrega la operación, con sus conceptos, al libro de la serie; devuelve su nuevo Id.
        ''' </summary>
        Public Function Insert(ByVal Serie As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Operacion.Id = 0
            Return New CLS_OperacionBAL().Save(Serie, Operacion)
        End Function

        ''' <summary>
        ''' Cambia la operación Id del libro de la serie y reemplaza sus conceptos; devuelve su Id.
        ''' </summary>
        Public Function Update(ByVal Serie As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            If Operacion.Id <= 0 Then Throw New ArgumentException("La operación no tiene Id.", NameOf(Operacion))
            Return New CLS_OperacionBAL().Save(Serie, Operacion)
        End Function

    End Class

End Namespace
