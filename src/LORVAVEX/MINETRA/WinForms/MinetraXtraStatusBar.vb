' A status strip with three labels in a fixed left-to-right order: form name, version, then a
' message that fills the remaining width. Each property reads and writes one label's text and
' keeps no state of its own. Only the message setter forces a repaint.
Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Barra de estado de las formas MinetraGeneralXtraForm: nombre de la forma, versión y
    ''' mensaje del programa.
    ''' </summary>
    Public Class MinetraXtraStatusBar
        Inherits System.Windows.Forms.StatusStrip

        Private ReadOnly FormNameLabel As New ToolStripStatusLabel()
        Private ReadOnly VersionLabel As New ToolStripStatusLabel()
        Private ReadOnly ProgramMessageLabel As New ToolStripStatusLabel()

        Public Sub New()
            MyBase.New()
            ' The right borders draw dividers after the name and version labels, separating them
            ' from the message.
            FormNameLabel.BorderSides = ToolStripStatusLabelBorderSides.Right
            VersionLabel.BorderSides = ToolStripStatusLabelBorderSides.Right
            ' Spring gives the message label all the width the two fixed labels leave, so long
            ' messages have room.
            ProgramMessageLabel.Spring = True
            ProgramMessageLabel.TextAlign = ContentAlignment.MiddleLeft
            Me.Items.AddRange(New ToolStripItem() {FormNameLabel, VersionLabel, ProgramMessageLabel})
            Me.Dock = DockStyle.Bottom
            Me.SizingGrip = False
        End Sub

        ''' <summary>Nombre de la forma activa.</summary>
        Public Property FormName As String
            Get
                Return FormNameLabel.Text
            End Get
            Set(ByVal value As String)
                FormNameLabel.Text = value
            End Set
        End Property

        ''' <summary>Versión del programa.</summary>
        Public Property Version As String
            Get
                Return VersionLabel.Text
            End Get
            Set(ByVal value As String)
                VersionLabel.Text = value
            End Set
        End Property

        ''' <summary>Mensaje del programa; se repinta de inmediato.</summary>
        Public Property ProgramMessage As String
            Get
                Return ProgramMessageLabel.Text
            End Get
            Set(ByVal value As String)
                ProgramMessageLabel.Text = value
                ' Refresh paints the strip now instead of waiting for the message loop, so a
                ' message set during long synchronous work shows at once.
                Me.Refresh()
            End Set
        End Property

    End Class

End Namespace
