' Dialog that adds one record to a DataTable supplied by the caller through the datatable
' property, which must be set before saving. On load it shows the version and user name in the
' status bar and sets the date to now. The save button builds a row from the editors, adds it and
' closes the form; the other button closes without adding anything.
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Windows
Imports System.Drawing

Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.PROCNASA
Public Class xFEC500212
    Inherits MinetraBaseXtraForm1

#Region "Property"

    Public Property FormName() As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(ByVal Value As String)
            FormNameBarStaticItem.Caption = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until the caller assigns it; NewRow then throws, the catch below ignores it
    ''' and the form stays open.
    ''' </summary>
    Dim _dt As DataTable

    Public Property datatable() As DataTable

        Get

            Return _dt

        End Get

        Set(ByVal Value As DataTable)

            _dt = Value

        End Set

    End Property


#End Region

#Region "Form Event"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VersionBarStaticItem.Caption = Application.ProductVersion
        ' If no user is set or the name is empty, the user-name caption keeps its designer value.
        If Not [GLOBAL].gUsuario Is Nothing Then
            If Not String.IsNullOrEmpty([GLOBAL].gUsuario.Nombre) Then
                UserNameBarStaticItem.Caption = [GLOBAL].gUsuario.Nombre
            End If
        End If
        DateEdit1.EditValue = Date.Now
    End Sub
#End Region

#Region "Form Helpers"
    Public Sub SetProgramMessage(ByVal Message As String)
        ProgramMessageBarStaticItem.Caption = Message
        ' DoEvents lets the status bar repaint before the caller continues its work.
        Application.DoEvents()
    End Sub
#End Region
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Dim dr As DataRow
            ' EditValue is converted implicitly, so an empty or non-numeric value throws and no
            ' row is added.
            Dim dblreporte As Double = SpinEdit1.EditValue
            Dim dbliva As Double = SpinEdit2.EditValue
            Dim strdescrip As String = UCase(TextEdit1.Text)
            Dim stastaIva As Boolean = CheckEdit1.EditValue
            Dim strfecha As String = DateEdit1.EditValue.ToString
            ' The caller's table must already have these column names, or the assignments below
            ' throw.
            dr = datatable.NewRow
            dr("no_reporte") = dblreporte
            dr("iva") = dbliva
            dr("descripcion") = strdescrip
            dr("status_iva") = stastaIva
            dr("fecha_captura") = strfecha
            ' Amount is the product of the two spin values: 100 and 0.16 give 16.
            dr("importe") = dblreporte * dbliva
            datatable.Rows.Add(dr)
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
