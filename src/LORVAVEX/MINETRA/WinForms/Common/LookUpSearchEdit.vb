Imports System.ComponentModel

Namespace Global.LORVAVEX.MINETRA.WinForms.Common

    ''' <summary>
    ''' Lista de búsqueda del marco: una LookUpEdit cuyo valor elegido (el ValueMember de su
    ''' DataSource) se liga por la propiedad Value.
    ''' </summary>
    Public Class LookUpSearchEdit
        Inherits DevExpress.XtraEditors.LookUpEdit

        <Bindable(True)>
        Public Property Value As Object
            Get
                Return EditValue
            End Get
            Set(ByVal value As Object)
                EditValue = value
            End Set
        End Property

    End Class

End Namespace
