''' <summary>
''' Textos de los avisos de las pantallas de comprobantes (xFEC540011): título, selección vacía o múltiple
''' y el nombre del tipo de comprobante que se trata.
''' </summary>
Public Module MOD_Language

    Public ReadOnly Property GetString_iAdvertencia As String
        Get
            Return "Advertencia"
        End Get
    End Property

    Public ReadOnly Property GetString_Facturas_Electronicas As String
        Get
            Return "Facturas Electrónicas"
        End Get
    End Property

    ''' <summary>Aviso cuando no hay ningún comprobante seleccionado.</summary>
    Public Function GetString_iCountSelected(ByVal TipoComprobante As String) As String
        Return String.Format("No ha seleccionado ningún(a) {0}.", TipoComprobante)
    End Function

    ''' <summary>Aviso cuando la acción admite un solo comprobante ({0}: el tipo).</summary>
    Public ReadOnly Property GetString_vbOnlyOneSelected As String
        Get
            Return "Seleccione solamente un(a) {0}."
        End Get
    End Property

    ''' <summary>Nombre del tipo de comprobante (iTipoComprobante de la pantalla).</summary>
    Public Function GetString_iTipoComprobante(ByVal TipoComprobante As Integer) As String
        Select Case TipoComprobante
            Case LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.TipoOperacion.Traslado
                Return "carta porte"
            Case LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.TipoOperacion.Nomina
                Return "recibo de nómina"
            Case Else
                Return "factura"
        End Select
    End Function

End Module
