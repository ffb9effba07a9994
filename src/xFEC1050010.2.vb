' Defines a ribbon dialog that edits one DataRow handed in by its caller through EditingRow. On
' Load the row's columns are copied into the editors. The save handler runs Verificar and, if it
' passes, writes each editor's text back into the same columns, sets DialogResult to OK and closes
' the form. Because the form works on the caller's own row object, the caller's table sees the
' changes directly, and the OK result tells it the edit was accepted. Validation failures reach
' the save handler as exceptions, which shows their message and keeps the form open.
Imports LORVAVEX.SQLMINETRA.Data
Imports LORVAVEX.SQLMINETRA.Logic

Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Presentation
Imports LORVAVEX.MINETRA
Partial Public Class xFEC1050010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Layout items that position the editors inside the form's layout control; none of them is
    ''' referenced by the code below.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each editor is paired by hand with one column of EditingRow, filled in Load and copied back
    ''' on save, so any change to a pairing must be made in both places.
    ''' </summary>
    Friend WithEvents cliNumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cliPorcentaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _NcliNumeroDocDest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cliAkaLocal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cliTipoDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cliPasaporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cliNombreFantasia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cliEmailFacturacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cliModelo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Only the Text of this combo box is read and written, never a selected index, so the column
    ''' receives whatever text the box shows.
    ''' </summary>
    Friend WithEvents _NcliTipoDocDest As DevExpress.XtraEditors.ComboBoxEdit


#Region "Propiedades"

    ''' <summary>
    ''' Backing store for EditingRow; it stays Nothing until the caller assigns a row, and it must
    ''' be set before the form loads for the editors to be filled.
    ''' </summary>
    Private _editRow As DataRow
    Public Property EditingRow() As DataRow
        Set(ByVal value As DataRow)
            _editRow = value
        End Set
        Get
            Return _editRow
        End Get
    End Property

#End Region
    
    Private Sub xFEC1050010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' With no row assigned the editors stay empty and only the caption is set; a later
            ' save would then fail on the first column write and show that error.
            If EditingRow IsNot Nothing Then
                ' ToString turns a DBNull column value into an empty string, so null columns show
                ' as blank editors instead of raising an error.
                cliModelo.Text = EditingRow("ModelDocterceros").ToString
                cliNumero.Text = EditingRow("numerodoc").ToString
                cliPorcentaje.Text = EditingRow("Porcentaje").ToString
                cliTipoDoc.Text = EditingRow("ClienteTipoDoc").ToString
                cliAkaLocal.Text = EditingRow("clienteRaSo").ToString
                _NcliTipoDocDest.Text = EditingRow("idTipoDoc").ToString
                _NcliNumeroDocDest.Text = EditingRow("NumeroDoc").ToString
                cliPasaporte.Text = EditingRow("Pasaporte").ToString
                cliNombreFantasia.Text = EditingRow("Rasocia").ToString
                cliEmailFacturacion.Text = EditingRow("ClienteEmailFacturacion").ToString


            End If

            FormNameBarStaticItem.Caption = Me.Name

        Catch ex As Exception
            ' Any failure, such as a column name missing from the row's table, is shown as a
            ' message and the form stays open.
            MessageBox.Show(ex.Message, "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub _SaveBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            ' Verificar either returns True or throws and never returns False, so a failed check
            ' ends up in the Catch below.
            If Verificar() Then
                ' Each value is assigned as a string and the DataRow converts it to the column's
                ' type; text that cannot be converted raises an error caught below, and columns
                ' written before it keep their new values.
                EditingRow("ModelDocterceros") = cliModelo.Text
                EditingRow("numerodoc") = cliNumero.Text
                EditingRow("Porcentaje") = cliPorcentaje.Text
                EditingRow("ClienteTipoDoc") = cliTipoDoc.Text
                EditingRow("clienteRaSo") = cliAkaLocal.Text
                EditingRow("idTipoDoc") = _NcliTipoDocDest.Text
                EditingRow("NumeroDoc") = _NcliNumeroDocDest.Text
                EditingRow("Pasaporte") = cliPasaporte.Text
                EditingRow("Rasocia") = cliNombreFantasia.Text
                EditingRow("ClienteEmailFacturacion") = cliEmailFacturacion.Text

                ' OK tells the code that opened the dialog that the row now holds the edited
                ' values.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Checks three required editors in order and stops at the first empty one, moving focus there
    ''' so the user lands on the field to fill; text made only of spaces passes, because only null
    ''' or empty is tested.
    ''' </summary>
    Private Function Verificar() As Boolean

        Try

            If String.IsNullOrEmpty(cliModelo.Text) Then
                cliModelo.Focus()
                Throw New Exception("El Número de documento es requerido")
            End If

            If String.IsNullOrEmpty(cliTipoDoc.Text) Then
                cliTipoDoc.Focus()
                Throw New Exception("El Nombre del cliente es requerido")
            End If

            If String.IsNullOrEmpty(_NcliTipoDocDest.Text) Then
                _NcliTipoDocDest.Focus()
                Throw New Exception("El Tipo de documento es requerido")
            End If

            Return True

        Catch ex As Exception
            ' Rethrows with only the message, which the save handler then displays.
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
