Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Indicador de avance que se muestra sobre la pantalla mientras se procesa una lista:
    ''' Reset, MaxValue = total y PerformStep por cada elemento.
    ''' </summary>
    Public Class XtraProgressControl
        Inherits DevExpress.XtraEditors.XtraUserControl

        Private ReadOnly ProgressBar As New System.Windows.Forms.ProgressBar()
        Private ReadOnly PercentLabel As New System.Windows.Forms.Label()
        Private _ShowPorcentage As Boolean

        Public Sub New()
            MyBase.New()
            PercentLabel.Dock = DockStyle.Fill
            PercentLabel.TextAlign = ContentAlignment.MiddleCenter
            ProgressBar.Dock = DockStyle.Bottom
            ProgressBar.Minimum = 0
            ProgressBar.Maximum = 100
            Me.Controls.Add(PercentLabel)
            Me.Controls.Add(ProgressBar)
            Me.Size = New Size(150, 150)
        End Sub

#Region "Propiedades"
        ''' <summary>Valor inicial del avance.</summary>
        Public Property MinValue As Integer
            Get
                Return ProgressBar.Minimum
            End Get
            Set(ByVal value As Integer)
                If value > ProgressBar.Maximum Then ProgressBar.Maximum = value
                ProgressBar.Minimum = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Valor final del avance.</summary>
        Public Property MaxValue As Integer
            Get
                Return ProgressBar.Maximum
            End Get
            Set(ByVal value As Integer)
                If value < ProgressBar.Minimum Then value = ProgressBar.Minimum
                ProgressBar.Maximum = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Cuánto avanza cada PerformStep; con 0 avanza uno.</summary>
        Public Property [Step] As Integer

        ''' <summary>Valor actual, dentro de MinValue..MaxValue.</summary>
        Public Property Value As Integer
            Get
                Return ProgressBar.Value
            End Get
            Set(ByVal value As Integer)
                ProgressBar.Value = Math.Max(ProgressBar.Minimum, Math.Min(ProgressBar.Maximum, value))
                ShowValue()
            End Set
        End Property

        ''' <summary>Muestra el porcentaje de avance en lugar del mensaje.</summary>
        Public Property ShowPorcentage As Boolean
            Get
                Return _ShowPorcentage
            End Get
            Set(ByVal value As Boolean)
                _ShowPorcentage = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Mensaje que acompaña al avance (se puede enlazar a datos).</summary>
        <System.ComponentModel.Browsable(True), System.ComponentModel.Bindable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                ShowValue()
            End Set
        End Property
#End Region

#Region "Métodos"
        ''' <summary>Regresa el avance a MinValue.</summary>
        Public Sub Reset()
            Value = MinValue
        End Sub

        ''' <summary>Fija los límites y regresa el avance al inicio.</summary>
        Public Sub SetMinimumAndMaximum(ByVal Minimum As Integer, ByVal Maximum As Integer)
            ProgressBar.Minimum = 0
            ProgressBar.Maximum = Math.Max(Minimum, Maximum)
            ProgressBar.Minimum = Minimum
            Reset()
        End Sub

        ''' <summary>Avanza Step (o uno cuando Step es 0).</summary>
        Public Sub PerformStep()
            Value += If([Step] = 0, 1, [Step])
            Me.Refresh()
        End Sub

        ''' <summary>Avanza uno.</summary>
        Public Sub Increment()
            Value += 1
        End Sub

        Private Sub ShowValue()
            Dim range As Integer = ProgressBar.Maximum - ProgressBar.Minimum
            Dim percent As Integer = If(range <= 0, 0, CInt((ProgressBar.Value - ProgressBar.Minimum) * 100L \ range))
            PercentLabel.Text = If(_ShowPorcentage, String.Format("{0}%", percent), MyBase.Text)
        End Sub
#End Region

    End Class

End Namespace
