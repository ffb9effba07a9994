Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes.NH_Hoteles

    ''' <summary>
    ''' La configuración de la carga de facturas que xFEC1160010 lee: la misma que xFEC1170010
    ''' guarda (CLS_TorlaTia_Info), bajo el nombre con que la lee la carga.
    ''' </summary>
    Public Class CLS_NHConfig_Info
        Inherits ValroNor.CLS_TorlaTia_Info
    End Class

End Namespace
