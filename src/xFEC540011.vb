' Declares the state of a ribbon form: text values, boolean flags, a grid check-mark selection,
' permissions and invoice objects, a list of payments and a counter, with a constructor that
' builds the form's controls.
Imports LORVAVEX.MINETRA.CLS_DevExpress
Imports LORVAVEX.MINETRA.CLS_Report
Imports LORVAVEX.MINETRA.CLS_Tools
Imports LORVAVEX.MINETRA.Common
Imports LORVAVEX.MINETRA.eBook
Imports LORVAVEX.MINETRA.eBook.CLS_LogError
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.LogicObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.IO

Partial Public Class xFEC540011
    Inherits eBookGeneralRibbonForm

    'Pantallas : xFEC540011 


    Dim valorTexto1 As String = String.Empty
    Dim valorTexto2 As String = String.Empty
    Dim indicador1 As Boolean = False
    Dim indicador2 As Boolean = False

    ''' <summary>
    ''' These three fields start as Nothing because nothing here assigns them.
    ''' </summary>
    Dim seleccion As GridCheckMarksSelection
    Dim permisos As CLS_PERMISOS
    Dim invoices As CLS_Invoices
    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so it can be added to right after construction.
    ''' </summary>
    Dim pagos As List(Of CLS_Pago) = New List(Of CLS_Pago)
    Dim indicador3 As Boolean = False
    ''' <summary>
    ''' Unlike the other text fields, these have no initializer and start as Nothing, not
    ''' String.Empty.
    ''' </summary>
    Dim valorTexto3, valorTexto4 As String
    Private contador As Int32 = 0
    Dim indicador4 As Boolean = False
    Dim valorTexto5 As String = String.Empty

    ''' <summary>
    ''' The field initializers above run before this body, then InitializeComponent builds the
    ''' form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
