' Holds the working state of a partial class as fields, and its constructor only calls
' InitializeComponent.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

Partial Public Class xFEC500211_33
    Dim bookDocument As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
    ''' <summary>
    ''' A new instance is made for every object of this class, before the constructor body runs.
    ''' </summary>
    Dim clienteBAL As New CLS_ClienteBAL
    Dim dtDatos As DataTable

    Dim hamptonInfo As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_HamptonOnQInfo
    Dim valorA As Double = 0
    Dim valorB As Double = 0
    Dim hamptonInfoActual As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_HamptonOnQInfo

    Dim generalConfigBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
    Dim generalConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' No initializer is given, so like valorA and valorB it starts at zero, the Double default.
    ''' </summary>
    Dim valorC As Double

    ' Propiedades agregadas para invocar a la nueva forma para selecciona la cuenta a las que se asignaran las operaciones al crear la póliza.
    Dim cuentaSeleccionada As String = String.Empty
    Dim operacionInfo As CLS_OperacionInfo
    ''' <summary>
    ''' Unlike cuentaSeleccionada, this string starts as Nothing, not empty.
    ''' </summary>
    Dim textoSeleccion As String

    ''' <summary>
    ''' Field initializers such as clienteBAL and generalConfigBAL have already run when
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
