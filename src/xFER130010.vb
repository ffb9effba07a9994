' Lets a user whose level is 1 choose which series and branches each login may use. On load it
' requires two book entities to have header table names and the current user to have level 1. Only
' then does it fill the login list and both checklists, then run the load button so a user's
' stored assignments are shown. Checking relies on each checklist holding its items in the same
' order as mlstSeries or mlstSucursales. Saving deletes the selected login's rows, inserts one row
' per checked item, and reloads.
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Public Class xFER130010
    Dim bIsUserLoaded As Boolean = True
    Dim mIsUserListConfigLoaded As Boolean
    Dim mIndex As Integer = 0
    Dim mbCheckAllSeries As Boolean = False
    Dim mstrTempUser As String
    Dim mstrCurrentUser As String
    Dim dtUsuarios As New DataTable
    ''' <summary>
    ''' Filled by ListarSeries in the same order as the CheckedListBoxControl2 items, so index i in
    ''' the load handler addresses the checklist item for the i-th series here.
    ''' </summary>
    Dim mlstSeries As New List(Of CLS_SerieInfo)
    ''' <summary>
    ''' Filled by ListarSucursales in the same order as the CheckedListBoxControl3 items, so index j
    ''' in the load handler addresses the same branch in both.
    ''' </summary>
    Dim mlstSucursales As New List(Of CLS_SurcursalInfo)

    ''' <summary>
    ''' Binds the login table with Login as both display and value, which is why SelectedValue later
    ''' yields the login string; an empty or Nothing table leaves the list unbound.
    ''' </summary>
    Public Sub ListarUsuarios()
        Dim usrBAL As New CoreFoundation.ABCP.BusinessLayer.CLS_User
        dtUsuarios = usrBAL.GetSimpleHelpTable
        If Not dtUsuarios Is Nothing AndAlso dtUsuarios.Rows.Count > 0 Then
            ListBoxControl1.DataSource = dtUsuarios
            ListBoxControl1.DisplayMember = "Login"
            ListBoxControl1.ValueMember = "Login"
        End If
    End Sub

    Public Sub ListarSeries()
        Dim oSerieBAL As New CLS_SerieBAL
        mlstSeries = oSerieBAL.GetSeries
        If Not mlstSeries Is Nothing Then
            For Each oSerieInfo As CLS_SerieInfo In mlstSeries
                ' Only the Serie text is added, so the checklist item's Value is that text, which
                ' the save handler writes back as the serie.
                Me.CheckedListBoxControl2.Items.Add(oSerieInfo.Serie)
            Next
        End If
    End Sub

    Public Sub ListarSucursales()
        Dim oSucursalBAL As New CLS_SucursalBAL
        mlstSucursales = oSucursalBAL.GetSucursales
        If Not mlstSucursales Is Nothing Then
            For Each oSucursalInfo As CLS_SurcursalInfo In mlstSucursales
                Me.CheckedListBoxControl3.Items.Add(oSucursalInfo.Nombre)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Looks up the current session user by initials; True only for Level 1, while a missing record
    ''' leaves the Boolean at its default False.
    ''' </summary>
    Public Function UserIsAdmin() As Boolean
        Dim selfInfo As New CoreFoundation.ABCP.EntityObjects.CLS_UserInfo
        Dim bXScenario As Boolean
        Dim oCLS_User As New CoreFoundation.ABCP.BusinessLayer.CLS_User
        selfInfo = oCLS_User.GetUser(LORVAVEX.EVRERA.[GLOBAL].gUsuario.Iniciales)
        If Not selfInfo Is Nothing Then
            If selfInfo.Level = 1 Then
                bXScenario = True
            Else
                bXScenario = False
            End If
        End If
        Return bXScenario
    End Function

    Private Sub xFER130010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormNameBarStaticItem.Caption = Me.Name

        'Validación de entidad para Facturar
        Dim oBitacoraBook = New CoreFoundation.eBook.BusinessLayer.CLS_Book
        Dim strEDocCancelTableName As String = oBitacoraBook.GetBook("DOC_ELECTRONICO_CANCEL").HeaderTableName
        Dim strEDocTableName As String = oBitacoraBook.GetBook("DOC_ELECTRONICO").HeaderTableName
        ' Both entity header table names must be non-empty before any list is filled.
        If Not [String].IsNullOrEmpty(strEDocCancelTableName) AndAlso Not [String].IsNullOrEmpty(strEDocTableName) Then
            If UserIsAdmin() Then
                Me.ListarUsuarios()
                bIsUserLoaded = False
                Me.ListarSeries()
                Me.ListarSucursales()
                ' PerformClick raises the ItemClick handler, so the selected login's assignments
                ' are checked right after the lists are built.
                Me.BarButtonItme2.PerformClick()
            Else
                MessageBox.Show("El usuario " & LORVAVEX.EVRERA.[GLOBAL].gUsuario.Login & " no está autorizado para ingresar a este módulo.", "Limitación de Acceso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Disabling both buttons blocks loading and saving for a user who is not level 1.
                Me.BarButtonItme2.Enabled = False
                Me.BarButtonItme1.Enabled = False
            End If

        Else
            MessageBox.Show("El módulo de Administración de Usuarios no ha sido configurado." & vbCrLf &
                            "Se requiere configurar entidad de Libro Electrónico",
                            "Advertencia de Configuración de Entidades",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.BarButtonItme2.Enabled = False
            Me.BarButtonItme1.Enabled = False
        End If
    End Sub

    Private Sub ListBoxControl1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBoxControl1.SelectedValueChanged
        Me.BarButtonItme2.PerformClick()
    End Sub

    Private Sub OnListarUsuarioBajoClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItme2.ItemClick
        Cursor.Current = Cursors.WaitCursor
        mIsUserListConfigLoaded = False
        ' SelectedValue is the Login column set in ListarUsuarios.
        mstrCurrentUser = Me.ListBoxControl1.SelectedValue.ToString
        Me.CheckedListBoxControl2.Visible = True
        Me.CheckedListBoxControl3.Visible = True
        Me.CheckEdit2.Visible = True
        Me.CheckEdit1.Visible = True
        Dim oUserSerieBAL = New CLS_UserSerieBAL()
        Dim oUserSucursalBAL = New CLS_UserSucursalBAL()
        ' Single quotes are doubled so the login can sit inside the SQL string literal of the
        ' WHERE clause.
        Dim mlstUserSerie As List(Of CLS_UserSerieInfo) = oUserSerieBAL.GetUserSerie("WHERE USUARIO = '" & Replace(Me.mstrCurrentUser, "'", "''") & "'")
        Dim i As Integer = 0
        Dim n As Integer = 0
        ' For each series, n counts the user's rows that do not match it; when every row misses (n
        ' equals the count), the item is unchecked. Example: the user has A and C; for B both rows
        ' miss, n=2 equals Count 2, so B is unchecked; for A one row matches and checks it, n=1.
        ' With no rows at all, Count=0 equals n, so every item is unchecked.
        For Each oSerieInfo As CLS_SerieInfo In mlstSeries
            For Each oUserSerieInfo As CLS_UserSerieInfo In mlstUserSerie
                If oSerieInfo.Serie = oUserSerieInfo.Serie Then
                    Me.CheckedListBoxControl2.SetItemChecked(i, True)
                Else
                    n += 1
                End If
            Next
            If mlstUserSerie.Count = n Then
                Me.CheckedListBoxControl2.SetItemChecked(i, False)
            End If
            i += 1
            ' n is reset so the next series starts its miss count from zero.
            n = 0
        Next

        Dim mlstUserSucursal As List(Of CLS_UserSucursalInfo) = oUserSucursalBAL.GetUserSucursal("WHERE USUARIO = '" & Replace(Me.mstrCurrentUser, "'", "''") & "'")
        Dim j As Integer = 0
        Dim m As Integer = 0
        ' Same miss-count rule as the series loop, matching the branch Nombre against the stored
        ' Sucursal.
        For Each oSucursalInfo As CLS_SurcursalInfo In mlstSucursales
            For Each oUserSucursalInfo As CLS_UserSucursalInfo In mlstUserSucursal
                If oSucursalInfo.Nombre = oUserSucursalInfo.Sucursal Then
                    Me.CheckedListBoxControl3.SetItemChecked(j, True)
                Else
                    m += 1
                End If
            Next
            If mlstUserSucursal.Count = m Then
                Me.CheckedListBoxControl3.SetItemChecked(j, False)
            End If
            j += 1
            m = 0
        Next
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub OnClickGuardar(sender As Object, e As ItemClickEventArgs) Handles BarButtonItme1.ItemClick
        Try
            ' With And both sides are evaluated; the Visible test holds only after the load
            ' handler has run, so a login has been read into mstrCurrentUser.
            If Not [String].IsNullOrEmpty(Me.mstrCurrentUser) And Me.CheckedListBoxControl2.Visible Then
                'Guardar series
                Dim mBAL = New CLS_UserSerieBAL()
                ' Deleting first and then inserting the checked items makes the stored set equal
                ' the checklist rather than adding to it.
                mBAL.DeleteByUser("WHERE USUARIO = '" & Replace(mstrCurrentUser, "'", "''") & "'")
                For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.CheckedListBoxControl2.CheckedItems
                    Dim oUserSerieInfo As New CLS_UserSerieInfo
                    oUserSerieInfo.Usuario = Me.mstrCurrentUser
                    ' item.Value is the Serie text added in ListarSeries.
                    oUserSerieInfo.Serie = CStr(item.Value)
                    mBAL.Save(oUserSerieInfo)
                Next

                'Guardar sucursales
                Dim mBALSucursal = New CLS_UserSucursalBAL()
                mBALSucursal.DeleteByUser("WHERE USUARIO = '" & Replace(mstrCurrentUser, "'", "''") & "'")
                Dim listaSucursalesSeleccionadas As New List(Of String)
                For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.CheckedListBoxControl3.CheckedItems
                    Dim oUserSucursalInfo As New CLS_UserSucursalInfo
                    oUserSucursalInfo.Usuario = Me.mstrCurrentUser
                    ' item.Value is the branch Nombre added in ListarSucursales, which the load
                    ' handler compares with Sucursal.
                    oUserSucursalInfo.Sucursal = CStr(item.Value)
                    mBALSucursal.Save(oUserSucursalInfo)
                    listaSucursalesSeleccionadas.Add(item.Value.ToString())
                Next
                MessageBox.Show("La configuracion del usuario " & Me.mstrCurrentUser, "Configuracion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Asegurese haber seleccionado un usuario a editar", "Configuracion", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show("Error al guardar la configuracion de usuario intente nuevamente" & ex.Message, "Configuracion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            mIsUserListConfigLoaded = True
            mstrTempUser = mstrCurrentUser
            Me.BarButtonItme2.PerformClick()
        End Try
    End Sub

    Private Sub OnListarUsuarioBajoDoubleClick(sender As Object, e As System.EventArgs) Handles ListBoxControl1.DoubleClick
        Me.BarButtonItme2.PerformClick()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every series at once; nothing is stored until the save button is used.
    ''' </summary>
    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        If CheckEdit2.Checked Then
            CheckedListBoxControl2.CheckAll()
        Else
            CheckedListBoxControl2.UnCheckAll()
        End If
    End Sub

    ''' <summary>
    ''' Same as CheckEdit2 but for the branch checklist.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If CheckEdit1.Checked Then
            CheckedListBoxControl3.CheckAll()
        Else
            CheckedListBoxControl3.UnCheckAll()
        End If
    End Sub
End Class
