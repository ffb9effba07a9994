' Stand-in for the training-video list of the maker's licence service, which is not here: like the
' rest of the licence service stand-in (CLS_LicenseServiceProxy.vb), it refuses every call.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

    ''' <summary>
    ''' Vídeo de entrenamiento de un satélite.
    ''' </summary>
    Public Class CLS_TrainingSatelliteInfo
        Public Property ProgramCode As String = String.Empty
        Public Property UrlTrainingVideo As String = String.Empty
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    Partial Public Class CLS_LicenseServiceProxy

        ''' <summary>
        ''' Los vídeos de entrenamiento de los satélites: el servicio rechaza la consulta.
        ''' </summary>
        Public Function GetTrainingSatellites() As List(Of CHK_NET.EntityObjects.CLS_TrainingSatelliteInfo)
            Throw New InvalidOperationException(RefusedMessage)
        End Function

    End Class

End Namespace
