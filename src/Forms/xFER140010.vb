' Lets an operator link each user to mailbox groupings read from the subfolders of the configured
' import input directory, and stores those links. On load it fills the user list, builds the
' grouping list from matching subfolders, loads the saved user-grouping pairs into
' UserAgrupaciones, then checks the boxes for the selected user. Checking or unchecking a mailbox
' only edits UserAgrupaciones in memory; nothing is stored until the generate button deletes each
' listed user's pairs and saves the whole list.
Imports System.IO
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.Administrador
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.eFacturas
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports DevExpress.XtraEditors

Namespace Forms
Public Class xFER140010

    Private dtTableUsers As DataTable
    Private bal As CLS_UsuarioAgrupacion_BAL


    ''' <summary>
    ''' Pairs of user and grouping, edited by the check handler and written out only by the generate
    ''' button.
    ''' </summary>
    Private UserAgrupaciones As List(Of CLS_UsuarioAgrupacion_Info)
    ''' <summary>
    ''' Groupings built from the subfolders, in the same order as the items of lstBuzones, so an
    ''' index in one is the same item in the other.
    ''' </summary>
    Private lstAgrupaciones As List(Of CLS_Agrupaciones_Info)


    Public Sub New()

        ' Llamado necesario para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The flag stays False while the lists are filled, so a selection change raised during binding
    ''' does nothing; Finally sets it back even after an error.
    ''' </summary>
    Private Sub xFER140010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If (bEnableEvents) Then
                bEnableEvents = False

                bal = New CLS_UsuarioAgrupacion_BAL


                ListarUsuarios()
                ListarBuzones()


                ' Runs last because it needs bal, and the check marks it sets depend on both lists
                ' being bound.
                CargarAgrupacionesUsuario()

            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("No se pudo cargar el detalle del documento." & vbNewLine & "{0}", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            bEnableEvents = True
        End Try

    End Sub

    Private Sub btnGenerarConsolidado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGenerarConsolidado.ItemClick


        Try

            ' Deleting every listed user's stored pairs first makes the stored set equal
            ' UserAgrupaciones, so pairs removed by unchecking are dropped too; the column is the
            ' one lstUsuarios uses as its value member.
            For Each rowUser As DataRow In Me.dtTableUsers.Rows
                Me.bal.Delete(New CLS_UsuarioAgrupacion_Info() With {.IdUsuario = CType(rowUser("_yU0/i2b".ToLower), String)})
            Next


            ' An exception stops the loop and shows a message, with the earlier deletes and saves
            ' already done.
            For Each userAgrupacion In Me.UserAgrupaciones
                Me.bal.Save(userAgrupacion)
            Next

            System.Windows.Forms.MessageBox.Show("_yU1ei3Zm", "_yU1ei3Zh", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/iXZo", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    Public Sub ListarBuzones()


        Try
            Dim Tmp As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
            Dim u As CLS_GeneralConfigBAL = New CLS_GeneralConfigBAL
            Tmp = u.LoadGeneralConfiguracion

            lstBuzones.ValueMember = "_yU/5jGZjb2RpZ28"
            lstBuzones.DisplayMember = "_yU/5i2e82"


            'include buzones de recepcion

            If Tmp IsNot Nothing AndAlso Not String.IsNullOrEmpty(Tmp.ImportInputDirectory.Trim()) Then
                ' An unset or missing directory shows an error and leaves lstAgrupaciones and the
                ' data source of lstBuzones as they were.
                If Directory.Exists(Tmp.ImportInputDirectory.Trim()) Then

                    Dim directorios = Directory.GetDirectories(Tmp.ImportInputDirectory, "_yI5/iXbw")
                    lstAgrupaciones = New List(Of CLS_Agrupaciones_Info)
                    For Each directorio In directorios
                        Dim grupo = GetDirInfoAsGrupo(directorio)
                        If grupo IsNot Nothing Then
                            lstAgrupaciones.Add(grupo)
                        End If
                    Next directorio

                    ' Binding to lstAgrupaciones is what makes item index i in lstBuzones match
                    ' index i in the list.
                    lstBuzones.DataSource = lstAgrupaciones
                Else
                    System.Windows.Forms.MessageBox.Show("_yU+/iGZne7A", "_yU1ei3Zh", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                System.Windows.Forms.MessageBox.Show("_yU+/iGZne7C", "_yU1ei3Zh", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/ibfs5zt6dw", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub ListarUsuarios()
        Try

            Dim UserBll As New LORVAVEX.MINETRA.CoreFoundation.ABCP.BusinessLayer.CLS_User()

            ' The table is kept because the generate button walks its rows; an empty or Nothing
            ' result leaves lstUsuarios unbound.
            dtTableUsers = UserBll.GetSimpleHelpTable()

            If dtTableUsers IsNot Nothing AndAlso dtTableUsers.Rows.Count > 0 Then
                lstUsuarios.DataSource = dtTableUsers
                lstUsuarios.DisplayMember = "_yU0/i2b".ToLower()
                lstUsuarios.ValueMember = "_yU0/i2b".ToLower()
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/jnG7/JSwsrGprKK1maeGlfae/Me86Pno++35", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Function GetDirInfoAsGrupo(ByVal directory As String) As CLS_Agrupaciones_Info

        Try
            Dim local As DirectoryInfo = New DirectoryInfo(directory)

            ' The first 11 upper-cased characters must equal the fixed prefix; names shorter than
            ' 11 characters throw inside the Try and give Nothing, as does a folder that no longer
            ' exists.
            If (local.Exists AndAlso local.Name.ToUpper.Substring(0, 11) = "_yU+/ie2glMrF/A==") Then
                Dim array As String() = local.Name.Split("_"c)
                Dim agrupacion = New CLS_Agrupaciones_Info()

                If array.Length >= 2 Then
                    ' Parts split on underscores give the Id: for parts prefix, 12 and Norte, Id
                    ' is 12 and the description is formatted from 12 and Norte; a second part of 0
                    ' or less gives 0, and a non-numeric one throws and gives Nothing.
                    agrupacion.Id = If(CInt(array(1).Trim()) > 0, CInt(array(1).Trim()), 0)
                    agrupacion.Descripcion = If(CInt(array(1).Trim()) > 0, CInt(array(1).Trim()), 0)
                End If

                If (array.Length >= 3) Then
                    agrupacion.Descripcion = String.Format("_yU+/ie2Bq/L/q+X+/x==", agrupacion.Descripcion, array(2).Trim())
                End If


                Return agrupacion
            End If
        Catch ex As Exception
        End Try

        Return Nothing

    End Function

    Private Sub CargarAgrupacionesUsuario()
        Try
            ' A Nothing result becomes an empty list so the check handler can add to it.
            UserAgrupaciones = bal.getEntityObject
            If UserAgrupaciones Is Nothing Then
                UserAgrupaciones = New List(Of CLS_UsuarioAgrupacion_Info)
            End If

            ' Set here, before the load handler's Finally, because the selection handler does
            ' nothing while the flag is False.
            bEnableEvents = True
            lstUsuarios_SelectedIndexChanged()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/jnG7/JSwsrGprKK1maeGlfae/Me86Pno++35", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub lstBuzones_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstBuzones.ItemCheck

        Try
            'do something on the check or uncheck
            If (e.State = CheckState.Checked) Then
                ' Pairs match on both the item's value and the selected user, so a repeated check
                ' adds no duplicate and an uncheck removes only that user's pair.
                Dim tmp = Me.UserAgrupaciones.Exists(Function(s) s.IdAgrupacion = lstBuzones.GetItemValue(e.Index) And s.IdUsuario = lstUsuarios.SelectedValue.ToString)
                If Not tmp Then
                    Dim nx = New CLS_UsuarioAgrupacion_Info
                    nx.Id = 0
                    nx.IdAgrupacion = lstBuzones.GetItemValue(e.Index)
                    nx.NombreAgrupacion = lstBuzones.GetDisplayItemValue(e.Index)
                    nx.IdUsuario = lstUsuarios.SelectedValue.ToString
                    Me.UserAgrupaciones.Add(nx)
                End If
            Else
                Me.UserAgrupaciones.RemoveAll(Function(s) s.IdAgrupacion = lstBuzones.GetItemValue(e.Index) And s.IdUsuario = lstUsuarios.SelectedValue.ToString)
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/iXg5T3wvZmu8Gem+lic43Vxu6dw8j0/X7w==", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub lstUsuarios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUsuarios.SelectedIndexChanged
        ' The parameterless overload lets CargarAgrupacionesUsuario run the same logic directly.
        lstUsuarios_SelectedIndexChanged()
    End Sub
    Private Sub lstUsuarios_SelectedIndexChanged()

        Try
            If (bEnableEvents) Then

                ' Rebinds lstBuzones to a fresh list before the selected user's saved groupings
                ' are checked.
                ListarBuzones()
                If lstUsuarios IsNot Nothing And lstUsuarios.DataSource.Rows.Count > 0 Then
                    Me.UserAgrupaciones.ForEach(
                    Sub(e)
                        If (e.IdUsuario = lstUsuarios.SelectedValue.ToString) Then
                            ' For example, a stored IdAgrupacion of 12 matching
                            ' lstAgrupaciones(3).Id checks the fourth item of lstBuzones.
                            For i As Integer = 0 To (lstAgrupaciones.Count - 1)
                                If lstAgrupaciones(i).Id = e.IdAgrupacion Then
                                    lstBuzones.SetItemChecked(i, True)
                                End If
                            Next i
                        End If
                    End Sub)
                End If
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("_yU+/jnG7/JSwsrGprKK1maeGlfae/Me86Pno++35c==", ex.Message), "_yU0/i2b", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


End Class
End Namespace
