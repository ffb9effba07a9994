Namespace Global.LORVAVEX.EVRERA.DataAccess

    ''' <summary>
    ''' El acceso a datos con el nombre EVRERA (LORVAVEX.PROCNASA.DataAccess.SqlHelper).
    ''' </summary>
    Public Class SqlHelper
        Inherits PROCNASA.DataAccess.SqlHelper

        Protected Sub New()
        End Sub

    End Class

End Namespace
