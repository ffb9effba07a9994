' Describes a branch (place of issue) by an integer Id, a name, an RFC and the same ten address
' parts as CLS_DomicilioInfo; every text field starts as an empty string, so none is Nothing on a
' new instance.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Sucursal (lugar de expedición) de la empresa con su domicilio.
    ''' </summary>
    Public Class CLS_SurcursalInfo

        ''' <summary>
        ''' Id stays 0 on a new instance until it is assigned.
        ''' </summary>
        Public Property Id As Integer
        Public Property Nombre As String = String.Empty
        Public Property Rfc As String = String.Empty
        Public Property Calle As String = String.Empty
        ''' <summary>
        ''' Unlike CLS_DomicilioInfo, NoExterior and NoInterior start with a capital letter here, so
        ''' code that copies addresses between the two by exact property name must allow for the
        ''' different casing.
        ''' </summary>
        Public Property NoExterior As String = String.Empty
        Public Property NoInterior As String = String.Empty
        Public Property Colonia As String = String.Empty
        Public Property Localidad As String = String.Empty
        Public Property Referencia As String = String.Empty
        Public Property Municipio As String = String.Empty
        Public Property Estado As String = String.Empty
        Public Property Pais As String = String.Empty
        Public Property CodigoPostal As String = String.Empty

    End Class

End Namespace
