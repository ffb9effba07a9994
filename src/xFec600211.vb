''' <summary>
''' Títulos y consultas de la pantalla de edición de facturas de clientes (xFEC500211_33).
''' </summary>
Public Module xFec600211

    ''' <summary>Título de la ventana: ArrTitle(0) es el formato y ArrTitle(1) su texto.</summary>
    Public ReadOnly ArrTitle() As Label = {New Label With {.Text = "{0}"}, New Label With {.Text = "Edición de la factura del cliente"}}

    ''' <summary>Programa al que pertenece la ventana, en la barra de estado.</summary>
    Public ReadOnly ProgramaTitulo As String = Application.ProductName

    ''' <summary>Todos los renglones de una tabla: {0} es su nombre.</summary>
    Public Const MySqlSelectAll As String = "SELECT * FROM {0}"

End Module

''' <summary>
''' Libros de los catálogos que usa la edición de facturas de clientes (xFEC500211_33).
''' </summary>
Public Module ConfigSet

    Public Const clientes As String = "Clientes"
    Public Const Periodos As String = "Periodos"
    Public Const Estados As String = "Estados"
    Public Const Ciudades As String = "Ciudades"

End Module
