' Adds the stored fields of a withholding CFDI to RetencionesEntity.RetencionesData. VB merges
' this Partial declaration with the header fields declared in RetencionesEntity.vb, so the one
' Retenciones object carries serie, folio, cancellation flags and everything below. String fields
' start as String.Empty and numeric fields as 0, so a fresh instance never holds Nothing text.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CFDLib.Entities.Retenciones

    Partial Public Class RetencionesEntity

        ''' <summary>
        ''' Los datos del CFDI de retenciones 2.0 (tabla FACTURAK_RETENCIONES): emisor, receptor
        ''' nacional, periodo, totales y su timbre.
        ''' </summary>
        Partial Public Class RetencionesData
            Public Property Id As Integer
            ''' <summary>
            ''' The issue date; it stays DateTime.MinValue until it is assigned.
            ''' </summary>
            Public Property FechaExp As DateTime
            Public Property LugarExpRetenc As String = String.Empty
            Public Property CveRetenc As String = String.Empty
            Public Property RfcE As String = String.Empty
            Public Property NomDenRazSocE As String = String.Empty
            Public Property RegimenFiscalE As String = String.Empty
            Public Property RfcR As String = String.Empty
            Public Property NomDenRazSocR As String = String.Empty
            Public Property DomicilioFiscalR As String = String.Empty
            ''' <summary>
            ''' MesIni and MesFin are plain month numbers; nothing here checks their range or order
            ''' against Ejercicio.
            ''' </summary>
            Public Property MesIni As Integer
            Public Property MesFin As Integer
            Public Property Ejercicio As Integer
            Public Property MontoTotOperacion As Decimal
            Public Property MontoTotGrav As Decimal
            Public Property MontoTotExent As Decimal
            Public Property MontoTotRet As Decimal
            Public Property UUID As String = String.Empty
            ''' <summary>
            ''' Holds the full stamped XML text, from which FacturaHandler.GetTimbreFiscalDigital
            ''' can pull the UUID and FechaTimbrado.
            ''' </summary>
            Public Property CFDXML As String = String.Empty
            Public Property AcuseCancelado As String = String.Empty
        End Class

    End Class

End Namespace
