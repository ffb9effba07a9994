Imports System.IO

Namespace Global.LORVAVEX.PROCNASA

    ''' <summary>
    ''' Funciones generales del sistema.
    ''' </summary>
    Public Module Funciones

        ''' <summary>
        ''' La ruta de la carpeta terminada en separador, lista para anteponerla a un nombre de
        ''' archivo; una ruta vacía queda vacía.
        ''' </summary>
        Public Function mod_path_(ByVal Ruta As String) As String
            If String.IsNullOrEmpty(Ruta) OrElse Ruta.EndsWith("\") OrElse Ruta.EndsWith("/") Then Return Ruta
            Return Ruta & Path.DirectorySeparatorChar
        End Function

        ''' <summary>
        ''' Ayuda (F4): muestra los renglones de la tabla que cumplen el filtro y devuelve el que
        ''' elige el usuario, o Nothing si cierra sin elegir.
        ''' </summary>
        ''' <remarks>
        ''' Se muestran las columnas nombradas que existen en la tabla (todas si ninguna existe).
        ''' Doble clic o Enter eligen el renglón; Esc cancela.
        ''' </remarks>
        Public Function ayudaF4x_(ByVal Tabla As DataTable, ByVal Filtro As String, ByVal Titulo As String,
                                  ByVal Columna1 As String, ByVal Columna2 As String, ByVal Columna3 As String, ByVal Columna4 As String,
                                  ByVal Columna5 As String, ByVal Columna6 As String, ByVal Columna7 As String, ByVal Columna8 As String) As DataRow
            Dim columnas As String() = {Columna1, Columna2, Columna3, Columna4, Columna5, Columna6, Columna7, Columna8}
            Dim vista As New DataView(Tabla)
            If Not String.IsNullOrEmpty(Filtro) Then vista.RowFilter = Filtro
            Dim visibles As List(Of String) = columnas.Where(Function(c) Not String.IsNullOrEmpty(c) AndAlso Tabla.Columns.Contains(c)).ToList()

            Using frm As New Form() With {.Text = Titulo, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(640, 420),
                                          .MinimizeBox = False, .ShowInTaskbar = False}
                Dim grid As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                     .AllowUserToDeleteRows = False, .MultiSelect = False, .RowHeadersVisible = False,
                                                     .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
                Dim aceptar As New Button() With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
                Dim cancelar As New Button() With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
                Dim botones As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
                botones.Controls.AddRange({cancelar, aceptar})
                frm.Controls.Add(grid)
                frm.Controls.Add(botones)
                frm.AcceptButton = aceptar
                frm.CancelButton = cancelar

                AddHandler grid.DataBindingComplete,
                    Sub(s, e)
                        For Each col As DataGridViewColumn In grid.Columns
                            col.Visible = visibles.Count = 0 OrElse visibles.Contains(col.DataPropertyName)
                        Next
                    End Sub
                AddHandler grid.CellDoubleClick,
                    Sub(s, e)
                        If e.RowIndex >= 0 Then frm.DialogResult = DialogResult.OK
                    End Sub
                AddHandler grid.KeyDown,
                    Sub(s, e)
                        If e.KeyCode = Keys.Enter Then
                            e.Handled = True
                            frm.DialogResult = DialogResult.OK
                        End If
                    End Sub
                grid.DataSource = vista

                If frm.ShowDialog() = DialogResult.OK AndAlso grid.CurrentRow IsNot Nothing Then
                    Return DirectCast(grid.CurrentRow.DataBoundItem, DataRowView).Row
                End If
            End Using
            Return Nothing
        End Function

        ''' <summary>
        ''' El texto con cada comilla simple duplicada, como se escribe dentro de una cadena SQL.
        ''' </summary>
        Public Function sqlEscape(ByVal Texto As String) As String
            If Texto Is Nothing Then Return String.Empty
            Return Texto.Replace("'", "''")
        End Function

    End Module

End Namespace
