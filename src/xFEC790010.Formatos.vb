Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

''' <summary>
''' Miembros del asistente que llaman sus piezas .2 y .3 y que ninguna pieza define.
''' </summary>
Partial Public Class xFEC790010

    ''' <summary>
    ''' Pone en el asistente la primera imagen de la colección de la forma, si la hay.
    ''' </summary>
    Private Sub AsignaImagenWizard()
        If ImageCollection1 IsNot Nothing AndAlso ImageCollection1.Images.Count > 0 Then
            wzFacturaTasaCero.Image = ImageCollection1.Images(0)
        End If
    End Sub

    Private Sub RefrescaWizard()
        wzFacturaTasaCero.Refresh()
    End Sub

    ''' <summary>
    ''' Deja sin capturar el registro del PAC.
    ''' </summary>
    Private Sub CancelaRegistroPAC()
        For Each edit In {teIdentificador, teUsuario, teRFC}
            If edit IsNot Nothing Then edit.Text = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Registra el certificado de sello digital elegido con su contraseña.
    ''' </summary>
    Private Sub AgregaCertificado()
        ctrlCertificado.SaveCertificates(New CLS_CertificadoInfo With {.CetificateFile = dtPasswordCSD1.cmbCertificado.Text, .Password = dtPasswordCSD1.tePassword.Text})
    End Sub

    ''' <summary>
    ''' Vuelve a leer los folios tras la descarga (xFEC270010).
    ''' </summary>
    Private Sub BEBtnSimpleButton3_Click()
        ctrlFoliosControl.InitData()
    End Sub

End Class
