Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Forma base sin cinta: una XtraForm con la barra de estado del programa abajo
    ''' (StatusMinetraXtraStatusBar).
    ''' </summary>
    ''' <remarks>
    ''' bEnableEvents evita que un manejador se vuelva a ejecutar mientras otro trabaja y bStart
    ''' hace que la carga inicial corra una sola vez.
    ''' </remarks>
    Public Class MinetraGeneralXtraForm
        Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
        ''' <summary>Los manejadores de eventos sólo trabajan mientras vale True.</summary>
        Public bEnableEvents As Boolean = True
        ''' <summary>True hasta que la forma termina su primera carga.</summary>
        Public bStart As Boolean = True
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub
#End Region

#Region "Eventos de la forma"
        Private Sub MinetraGeneralXtraForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            If String.IsNullOrEmpty(StatusMinetraXtraStatusBar.FormName) Then
                StatusMinetraXtraStatusBar.FormName = Me.Name
            End If
            If String.IsNullOrEmpty(StatusMinetraXtraStatusBar.Version) Then
                StatusMinetraXtraStatusBar.Version = Application.ProductVersion
            End If
        End Sub
#End Region

#Region "Ayudas de la forma"
        ''' <summary>
        ''' Muestra el mensaje en la barra de estado.
        ''' </summary>
        Public Sub SetProgramMessage(Optional ByVal Message As String = "")
            StatusMinetraXtraStatusBar.ProgramMessage = Message
        End Sub

        Private _libraryName As String = String.Empty

        ''' <summary>
        ''' Nombre con que la forma se presenta en su título; sin asignar, el título que trae.
        ''' </summary>
        Public Property LibraryName As String
            Get
                If String.IsNullOrEmpty(_libraryName) Then Return Text
                Return _libraryName
            End Get
            Set(ByVal value As String)
                _libraryName = value
            End Set
        End Property

        ''' <summary>
        ''' Título de la ventana; el mismo que LibraryName.
        ''' </summary>
        Public Property txtWinFormText As String
            Get
                Return LibraryName
            End Get
            Set(ByVal value As String)
                LibraryName = value
            End Set
        End Property

        ''' <summary>
        ''' Texto con que se presenta la forma: su título.
        ''' </summary>
        Public Function sCGet_TextoAyuda() As String
            Return Me.Text
        End Function
#End Region

#Region "Diseño"
        Private components As System.ComponentModel.IContainer

        Friend WithEvents StatusMinetraXtraStatusBar As MinetraXtraStatusBar

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Protected Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.StatusMinetraXtraStatusBar = New MinetraXtraStatusBar()
            Me.SuspendLayout()
            '
            'StatusMinetraXtraStatusBar
            '
            Me.StatusMinetraXtraStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 406)
            Me.StatusMinetraXtraStatusBar.Name = "StatusMinetraXtraStatusBar"
            Me.StatusMinetraXtraStatusBar.Size = New System.Drawing.Size(644, 27)
            Me.StatusMinetraXtraStatusBar.TabIndex = 0
            '
            'MinetraGeneralXtraForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(644, 433)
            Me.Controls.Add(Me.StatusMinetraXtraStatusBar)
            Me.Name = "MinetraGeneralXtraForm"
            Me.Text = "MinetraGeneralXtraForm"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
#End Region

    End Class

End Namespace
