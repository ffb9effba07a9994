''' <summary>
''' Construction sets up the class's components by calling InitializeComponent once.
''' </summary>
Public Class XtraReportFactura

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
