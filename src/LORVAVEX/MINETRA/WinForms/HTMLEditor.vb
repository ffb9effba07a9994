Imports System.Text.RegularExpressions

Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Editor del cuerpo HTML de un correo: se escribe el HTML del cuerpo y BodyInnerHTML lo
    ''' entrega (se puede enlazar a datos).
    ''' </summary>
    Public Class HTMLEditor
        Inherits DevExpress.XtraEditors.XtraUserControl

        Private WithEvents SourceTextBox As New System.Windows.Forms.TextBox()

        ''' <summary>Avisa que BodyInnerHTML cambió (para el enlace a datos).</summary>
        Public Event BodyInnerHTMLChanged As EventHandler

        Public Sub New()
            MyBase.New()
            SourceTextBox.Multiline = True
            SourceTextBox.AcceptsReturn = True
            SourceTextBox.AcceptsTab = True
            SourceTextBox.ScrollBars = ScrollBars.Both
            SourceTextBox.WordWrap = True
            SourceTextBox.Dock = DockStyle.Fill
            Me.Controls.Add(SourceTextBox)
            Me.Size = New Size(400, 200)
        End Sub

        ''' <summary>Documento HTML mostrado; el editor trabaja sobre el texto HTML.</summary>
        Public Property Document As System.Windows.Forms.HtmlDocument

        ''' <summary>Color de fondo del cuerpo.</summary>
        Public Property BodyBackColor As Color
            Get
                Return SourceTextBox.BackColor
            End Get
            Set(ByVal value As Color)
                SourceTextBox.BackColor = value
            End Set
        End Property

        ''' <summary>HTML del cuerpo.</summary>
        <System.ComponentModel.Bindable(True)>
        Public Property BodyInnerHTML As String
            Get
                Return SourceTextBox.Text
            End Get
            Set(ByVal value As String)
                SourceTextBox.Text = If(value, String.Empty)
            End Set
        End Property

        ''' <summary>Texto del cuerpo sin etiquetas HTML.</summary>
        Public Property BodyInnerText As String
            Get
                Dim html As String = Regex.Replace(SourceTextBox.Text, "<(br|/p|/div|/tr)\s*/?>", Environment.NewLine, RegexOptions.IgnoreCase)
                Return System.Net.WebUtility.HtmlDecode(Regex.Replace(html, "<[^>]*>", String.Empty))
            End Get
            Set(ByVal value As String)
                If value IsNot Nothing Then
                    SourceTextBox.Text = System.Net.WebUtility.HtmlEncode(value).Replace(Environment.NewLine, "<br/>")
                End If
            End Set
        End Property

        Private Sub SourceTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SourceTextBox.TextChanged
            RaiseEvent BodyInnerHTMLChanged(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
