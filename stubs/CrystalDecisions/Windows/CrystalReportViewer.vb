' Stand-in for the Crystal Reports engine and viewer (see README): written from the program's
' callers. The viewer is a read-only text box showing the text of the ReportDocument it is given.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}
        Private _reportSource As Object

        Public Sub New()
            Controls.Add(_text)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Dim doc = TryCast(value, ReportDocument)
                _text.Text = If(doc Is Nothing, Convert.ToString(value), doc.ToText()).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
            End Set
        End Property

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property EnableRefresh As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowLogo As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ToolPanelView As ToolPanelViewType

    End Class

End Namespace
