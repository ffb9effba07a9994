Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Forma base de las pantallas del módulo: cinta (RibbonControl) arriba, panel de trabajo
    ''' (ClientPanel) al centro y barra de estado abajo con el nombre de la forma, la versión,
    ''' el usuario, el mensaje del programa y una barra de progreso.
    ''' </summary>
    ''' <remarks>
    ''' Las formas que heredan agregan sus páginas a RibbonControl y sus controles a ClientPanel.
    ''' bEnableEvents evita que un manejador se vuelva a ejecutar mientras otro trabaja y bStart
    ''' hace que la carga inicial corra una sola vez.
    ''' </remarks>
    Public Class eBookGeneralRibbonForm
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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

#Region "Propiedades"
        ''' <summary>Descripción de la forma (información del programa).</summary>
        Public Property DescripcionFormulario As String = String.Empty

        ''' <summary>Usuario de la sesión (GLOBAL.gUsuario).</summary>
        Public ReadOnly Property User As PROCNASA.Classes.CLS_UsuarioInfo
            Get
                Return PROCNASA.GLOBAL.gUsuario
            End Get
        End Property

        ''' <summary>Programador que creó la forma.</summary>
        Public Property ProgramadorAutor As String = String.Empty

        ''' <summary>Fecha en que se creó la forma.</summary>
        Public Property FechaCreacionFormulario As Date = Date.MinValue

        ''' <summary>Dirección de la ayuda de la forma.</summary>
        Public Property UrlDocumentation As String = String.Empty

        ''' <summary>
        ''' Página de procesos que la forma ofrece a la ventana principal (xFEC800010), que la
        ''' selecciona al abrirla: la primera página de su cinta, o Nothing si no tiene.
        ''' </summary>
        Public ReadOnly Property RibbonProcessRangos As DevExpress.XtraBars.Ribbon.RibbonPage
            Get
                Return RibbonControl.Pages.FirstOrDefault()
            End Get
        End Property
#End Region

#Region "Eventos de la forma"
        Private Sub eBookGeneralRibbonForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                FormNameBarStaticItem.Caption = Me.Name
                VersionBarStaticItem.Caption = Application.ProductVersion
                If LORVAVEX.PROCNASA.GLOBAL.gUsuario IsNot Nothing Then
                    UserNameBarStaticItem.Caption = LORVAVEX.PROCNASA.GLOBAL.gUsuario.Nombre
                End If
            Catch ex As Exception
                ' La barra de estado es sólo informativa: un dato faltante no impide abrir la forma.
                SetProgramMessage(ex.Message)
            End Try
        End Sub
#End Region

#Region "Ayudas de la forma"
        ''' <summary>
        ''' Muestra el mensaje en la barra de estado y la repinta de inmediato.
        ''' </summary>
        Public Sub SetProgramMessage(Optional ByVal Message As String = "")
            ProgramMessageBarStaticItem.Caption = Message
            RibbonStatusBar.Refresh()
        End Sub

        ''' <summary>
        ''' Título con que se muestra la forma: su texto.
        ''' </summary>
        Public Function ShowFormName() As String
            Return Me.Text
        End Function
#End Region

#Region "Diseño"
        Protected components As System.ComponentModel.IContainer

        Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
        Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
        Friend WithEvents GeneralSmallImageCollection As DevExpress.Utils.ImageCollection
        Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Friend WithEvents FormNameBarStaticItem As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents VersionBarStaticItem As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents UserNameBarStaticItem As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents ProgramMessageBarStaticItem As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents ProgressBarEditItem As DevExpress.XtraBars.BarEditItem

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
            Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
            Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
            Me.GeneralSmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
            Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
            Me.FormNameBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
            Me.VersionBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
            Me.UserNameBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
            Me.ProgramMessageBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
            Me.ProgressBarEditItem = New DevExpress.XtraBars.BarEditItem()
            CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'RibbonControl
            '
            Me.RibbonControl.Images = Me.GeneralSmallImageCollection
            Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FormNameBarStaticItem, Me.VersionBarStaticItem, Me.UserNameBarStaticItem, Me.ProgramMessageBarStaticItem, Me.ProgressBarEditItem})
            Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
            Me.RibbonControl.MaxItemId = 5
            Me.RibbonControl.Name = "RibbonControl"
            Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
            Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
            Me.RibbonControl.StatusBar = Me.RibbonStatusBar
            '
            'FormNameBarStaticItem
            '
            Me.FormNameBarStaticItem.Caption = "Forma"
            Me.FormNameBarStaticItem.Description = "Nombre del Formulario activo"
            Me.FormNameBarStaticItem.Id = 0
            Me.FormNameBarStaticItem.Name = "FormNameBarStaticItem"
            Me.FormNameBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
            '
            'VersionBarStaticItem
            '
            Me.VersionBarStaticItem.Caption = "1.0.0.0"
            Me.VersionBarStaticItem.Description = "Número de la versión actualmente instalada"
            Me.VersionBarStaticItem.Id = 1
            Me.VersionBarStaticItem.Name = "VersionBarStaticItem"
            Me.VersionBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
            '
            'UserNameBarStaticItem
            '
            Me.UserNameBarStaticItem.Caption = String.Empty
            Me.UserNameBarStaticItem.Description = "Nombre del usuario que está ingresando al sistema"
            Me.UserNameBarStaticItem.Id = 2
            Me.UserNameBarStaticItem.Name = "UserNameBarStaticItem"
            Me.UserNameBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
            '
            'ProgramMessageBarStaticItem
            '
            Me.ProgramMessageBarStaticItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
            Me.ProgramMessageBarStaticItem.Caption = String.Empty
            Me.ProgramMessageBarStaticItem.Description = "Mensaje del sistema"
            Me.ProgramMessageBarStaticItem.Id = 3
            Me.ProgramMessageBarStaticItem.Name = "ProgramMessageBarStaticItem"
            Me.ProgramMessageBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
            '
            'ProgressBarEditItem
            '
            Me.ProgressBarEditItem.Edit = Me.RepositoryItemProgressBar1
            Me.ProgressBarEditItem.EditWidth = 150
            Me.ProgressBarEditItem.Id = 4
            Me.ProgressBarEditItem.Name = "ProgressBarEditItem"
            Me.ProgressBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            '
            'RepositoryItemProgressBar1
            '
            Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
            '
            'RibbonStatusBar
            '
            Me.RibbonStatusBar.ItemLinks.Add(Me.FormNameBarStaticItem)
            Me.RibbonStatusBar.ItemLinks.Add(Me.VersionBarStaticItem)
            Me.RibbonStatusBar.ItemLinks.Add(Me.UserNameBarStaticItem)
            Me.RibbonStatusBar.ItemLinks.Add(Me.ProgramMessageBarStaticItem)
            Me.RibbonStatusBar.ItemLinks.Add(Me.ProgressBarEditItem)
            Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 548)
            Me.RibbonStatusBar.Name = "RibbonStatusBar"
            Me.RibbonStatusBar.Ribbon = Me.RibbonControl
            Me.RibbonStatusBar.Size = New System.Drawing.Size(782, 31)
            '
            'ClientPanel
            '
            Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
            Me.ClientPanel.Name = "ClientPanel"
            Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
            Me.ClientPanel.TabIndex = 0
            '
            'GeneralSmallImageCollection
            '
            Me.GeneralSmallImageCollection.ImageSize = New System.Drawing.Size(16, 16)
            '
            'eBookGeneralRibbonForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(782, 579)
            Me.Controls.Add(Me.ClientPanel)
            Me.Controls.Add(Me.RibbonStatusBar)
            Me.Controls.Add(Me.RibbonControl)
            Me.Name = "eBookGeneralRibbonForm"
            Me.Ribbon = Me.RibbonControl
            Me.StatusBar = Me.RibbonStatusBar
            Me.Text = "eBookGeneralRibbonForm"
            CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
#End Region

    End Class

End Namespace
