Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports DevExpress.XtraSplashScreen

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.AssemblyStructures

    ''' <summary>
    ''' Estructuras de los libros de la facturación electrónica.
    ''' </summary>
    Public Class CLS_eFacturacion

        ''' <summary>
        ''' Da de alta cada libro de la lista que aún no existe (CLS_Book.VerifyBookStruct); la
        ''' forma de espera, si se da, muestra el libro que se revisa.
        ''' </summary>
        Public Sub VerifyStruct(ByVal Books As List(Of CLS_BookStructure), ByVal WaitForm As SplashScreenManager)
            Dim libros As New CLS_Book()
            Dim salir As Boolean
            For Each estructura As CLS_BookStructure In Books
                If WaitForm IsNot Nothing Then WaitForm.SetWaitFormDescription(String.Format("Verificando el libro {0}...", estructura.Name))
                libros.VerifyBookStruct(estructura, salir)
            Next
        End Sub

    End Class

End Namespace
