' Main MDI window that sends each navigation-bar link to a child screen and closes any open child
' first, so one screen shows at a time. Most screens are created by class name through
' NuevaPantalla, attached as maximized MDI children, and the main ribbon then switches to that
' child's ribbon page. Before any of them opens, at least one series must exist; the principal
' screen also needs an unexpired active certificate. The operation-book link instead runs a modal
' dialog and opens a book panel set up from its result.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraNavBar
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer

''' <summary>
''' eFacturasWinForms.xFEC800010
''' </summary>
''' <remarks>
''' Clase que implementa la ventana principal
''' </remarks>
Public Class xFEC800010

    ''' <summary>
    ''' The principal screen opens on startup; only this call is wrapped, so a load failure shows a
    ''' message instead of stopping the window from opening.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MuestraPrincipal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eBooks", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub NavBarItem1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem1.LinkClicked
        AbreOperacionBook()
    End Sub

    Private Sub NavBarItem2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem2.LinkClicked
        MuestraPrincipal()
    End Sub

    Private Sub NavBarItem3_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem3.LinkClicked
        MuestraSeguridad()
    End Sub

    Private Sub NavBarItem4_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem4.LinkClicked
        MuestraEmpresas()
    End Sub

    Private Sub NavBarItem5_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem5.LinkClicked
        MuestraSeries()
    End Sub

    Private Sub NavBarItem6_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItem6.LinkClicked
        ' Closing the main window also closes its MDI children.
        Me.Close()
    End Sub

    Private Sub AbreOperacionBook()
        ' Open children are closed before the dialog, so the book panel ends up as the only child.
        DesactivaVentanas()

        ' The Using block disposes the dialog at its end, so its results and selected series are
        ' read inside the block, before disposal.
        Using frm As FC210010 = New FC210010
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' A zero or negative book id means no book was chosen, and nothing opens even
                ' after OK.
                If frm.OperationBook > 0 Then
                    Dim frmPanel As New eBook.xEBC110014
                    frmPanel.BookId = frm.OperationBook
                    ' Takes the "Serie" column of the row bound to the dialog's series combo; it
                    ' fails if no item is selected.
                    frmPanel.ParameterValues("@FolioSerie") = CType(frm.cboSerie.SelectedItem, DataRowView)("Serie")
                    frmPanel.OnlyOneDocument = True
                    frmPanel.MdiParent = Me
                    frmPanel.Show()
                    frmPanel.WindowState = FormWindowState.Maximized
                    ' Switches to the first page of the panel's ribbon. The panel must already be
                    ' shown as a child for this page to be selectable.
                    Me.RibbonControl.SelectedPage = frmPanel.RibbonControl.Pages(0)
                    frmPanel = Nothing
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Returns False when no certificate exists or it has expired, after telling the user why. If
    ''' an exception occurs, it shows the message and returns the Boolean default, False.
    ''' </summary>
    Private Function ValidaEmpresaCerficado(ByVal oFechaUltimoRegistro As Date) As Boolean

        Try

            Dim oCertificadoInfo As CLS_CertificadoInfo = New CLS_CertificadoBAL().GetCertificadoActivo(oFechaUltimoRegistro)
            If Not oCertificadoInfo Is Nothing Then
                If oCertificadoInfo.ValidTo.Date >= Now.Date Then
                    'Advertenica de vencimiento 
                    If DateDiff(DateInterval.Month, Now.Date, oCertificadoInfo.ValidTo) <= 2 Then
                        MessageBox.Show("El certificado caducará próximamente." & vbNewLine & vbNewLine, "Factura Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return True
                    End If
                    Return True
                Else
                    MessageBox.Show("Su Certificado para sello digital ha caducado.                         " & vbNewLine & vbNewLine & _
                                  "Para mayor información contacte a su administrador.", "Certificado de Sello Digital", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Else
                MessageBox.Show("No se cuenta con un certificado de sello digital.     " & vbNewLine & vbNewLine & _
                             " Para mayor información contacte a su administrador.", "Factura Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' True only when the list is non-null and non-empty; on an exception it shows the error and
    ''' returns the default False.
    ''' </summary>
    Private Function ValidaSeries() As Boolean
        Try
            Dim series As List(Of CLS_SerieInfo) = New CLS_SerieBAL().GetSeries()
            If Not series Is Nothing AndAlso series.Count > 0 Then
                Return True
            Else
                MessageBox.Show("No existen series configuradas para facturar" & vbNewLine & vbNewLine & _
                     " Para mayor información contacte a su administrador.", "Factura Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible realizar la búsqueda de la serie. {0}", ex.Message))
        End Try
    End Function

    Private Sub MuestraPrincipal()
        DesactivaVentanas()

        ' AndAlso skips the series check when the certificate check fails, so at most one warning
        ' appears.
        If ValidaEmpresaCerficado(Now) AndAlso ValidaSeries() Then
            ' The form is held as Object, so MdiParent and RibbonProcessRangos are bound late. A
            ' created form without a RibbonProcessRangos member fails at runtime, not at compile
            ' time.
            Dim frm As Object = NuevaPantalla("xFEC500110")
            If frm Is Nothing Then Exit Sub
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.RibbonControl.SelectedPage = frm.RibbonProcessRangos
        End If

    End Sub

    Private Sub MuestraSeguridad()
        DesactivaVentanas()

        ' The security, company and series screens check only for series, not for a certificate.
        If ValidaSeries() Then
            Dim frm As Object = NuevaPantalla("xFEC510010")
            If frm Is Nothing Then Exit Sub
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.RibbonControl.SelectedPage = frm.RibbonProcessRangos
        End If

    End Sub
    'funcion del menu de empresas
    Private Sub MuestraEmpresas()
        DesactivaVentanas()

        If ValidaSeries() Then
            Dim frm As Object = NuevaPantalla("xFEC540011")
            If frm Is Nothing Then Exit Sub
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.RibbonControl.SelectedPage = frm.RibbonProcessRangos
        End If

    End Sub
    ' funcion del menu series
    Private Sub MuestraSeries()
        DesactivaVentanas()

        If ValidaSeries() Then
            Dim frm As Object = NuevaPantalla("xFEC550010")
            If frm Is Nothing Then Exit Sub
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.RibbonControl.SelectedPage = frm.RibbonProcessRangos
        End If

    End Sub

    ''' <summary>
    ''' Crea la pantalla hija por su nombre de clase; si aún no está en el programa lo avisa y
    ''' devuelve Nothing.
    ''' </summary>
    Private Function NuevaPantalla(ByVal strNombre As String) As Form
        ' Program.BuscaPantalla resolves the class name to a Type; Nothing means the screen is not
        ' available.
        Dim tipo As Type = Program.BuscaPantalla(strNombre)
        If tipo Is Nothing Then
            MessageBox.Show(String.Format("La pantalla {0} aún no está disponible en este programa.", strNombre), "eFacturak Enterprise", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        ' Activator.CreateInstance needs a public parameterless constructor on the screen class.
        Return CType(Activator.CreateInstance(tipo), Form)
    End Function

    ''' <summary>
    ''' Closes every MDI child. Callers ignore the Boolean result, which is always False because no
    ''' value is assigned.
    ''' </summary>
    Private Function DesactivaVentanas() As Boolean
        If Not Me.MdiChildren Is Nothing AndAlso Me.MdiChildren.Count > 0 Then
            For Each mdiChildrenIt As Form In Me.MdiChildren
                mdiChildrenIt.Close()
            Next
        End If
    End Function
End Class
