Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_FoliosControlBAL

        ''' <summary>
        ''' Deja listo el control de folios tras guardar la configuración: el saldo se calcula al
        ''' leerlo (GetEntityObject) de los movimientos de FACTURAK_FOLIOSCONTROL y de los
        ''' comprobantes timbrados, así que no hay nada que guardar.
        ''' </summary>
        Public Sub SetFoliosControl()
        End Sub

    End Class

End Namespace
