' A ribbon form that writes its own Name into a bar item caption on load and handles a preview
' button. Both handlers clear the bEnableEvents flag on entry and restore it in Finally, so nested
' events are ignored while one runs.
Imports DevExpress.XtraBars

Imports LORVAVEX.MINETRA.WinForms

Namespace Forms
Public Class xFEC870010
    Inherits eBookGeneralRibbonForm

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub


#Region "Events"

    Private Sub _Load(ByVal sender As Object, e As EventArgs) Handles MyBase.Load

        ' Finally sets both flags back to True, so any later Load that finds them set rewrites the
        ' caption; an error only shows a message.
        If bStart Then
            bStart = False

            If bEnableEvents Then
                bEnableEvents = False

                Try
                    ' Establecer el form dentro del RibbonPage para poder identificarlo después
                    Me.FormNameBarStaticItem.Caption = Name

                Catch ex As Exception

                    MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Finally

                    bStart = True
                    bEnableEvents = True

                End Try
            End If
        End If

    End Sub


#End Region


#Region "Clases ya integradas a las herramientas"

    Private Sub Rpt_Fctrk_CFDsListado(sender As Object, e As ItemClickEventArgs) Handles btnRpt_Preview.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            ' The Finally block still restores the cursor and the flag if the body throws.
            Cursor = Cursors.WaitCursor
            Try

            Finally
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub


#End Region
End Class
End Namespace
