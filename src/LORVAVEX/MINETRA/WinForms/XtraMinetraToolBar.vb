Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Barra vertical de atajos de la ventana principal: un botón por tecla; al pulsarlo envía la
    ''' tecla (en el formato de SendKeys) al control que tiene el foco.
    ''' </summary>
    Public Class XtraMinetraToolBar
        Inherits System.Windows.Forms.ToolStrip

        Private _keyNames As String() = New String() {}
        Private _keyDescriptions As String() = New String() {}

        Public Sub New()
            MyBase.New()
            Me.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
            Me.GripStyle = ToolStripGripStyle.Hidden
            Me.Dock = DockStyle.Right
        End Sub

        ''' <summary>Teclas que envía cada botón, en el formato de SendKeys (por ejemplo "^{c}").</summary>
        Public Property keyNames As String()
            Get
                Return _keyNames
            End Get
            Set(ByVal value As String())
                _keyNames = If(value, New String() {})
                CreateButtons()
            End Set
        End Property

        ''' <summary>Texto de cada botón, en el mismo orden que keyNames.</summary>
        Public Property keyDescriptions As String()
            Get
                Return _keyDescriptions
            End Get
            Set(ByVal value As String())
                _keyDescriptions = If(value, New String() {})
                CreateButtons()
            End Set
        End Property

        Private Sub CreateButtons()
            Me.Items.Clear()
            For i As Integer = 0 To _keyNames.Length - 1
                Dim caption As String = If(i < _keyDescriptions.Length, _keyDescriptions(i), _keyNames(i))
                Dim button As New ToolStripButton(caption) With {
                    .Tag = _keyNames(i),
                    .ToolTipText = caption,
                    .DisplayStyle = ToolStripItemDisplayStyle.Text,
                    .TextDirection = ToolStripTextDirection.Horizontal}
                AddHandler button.Click, AddressOf KeyButton_Click
                Me.Items.Add(button)
            Next
        End Sub

        Private Sub KeyButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                ' La barra no toma el foco: la tecla llega al control activo de la forma.
                SendKeys.Send(CStr(CType(sender, ToolStripItem).Tag))
            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo enviar la tecla.{0}{1}", Environment.NewLine, ex.Message))
            End Try
        End Sub

    End Class

End Namespace
