' Stand-in for the DevExpress WinForms suite (see README): written from the program's callers.
' Report controls and bands keep what the layouts set: their text, their bindings and their
' children. XtraReport.ToLines reads them to list the report as text; nothing is drawn.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraPrinting

Namespace Global.DevExpress.XtraReports.UI

    Public Class XRControl
        Inherits Component

        Public Property Name As String
        Public Property Text As String = String.Empty
        Public Property Visible As Boolean = True
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Borders As BorderSide
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property Location As Point
        Public Property Size As Size
        Public Property LocationFloat As DevExpress.Utils.PointFloat
        Public Property SizeF As SizeF
        Public ReadOnly Property StylePriority As New StylePriority()
        Public ReadOnly Property DataBindings As New XRBindingCollection()
        Public ReadOnly Property Controls As New XRControlCollection()

        ''' <summary>The text the control shows for one data row: its bound Text value, else its own Text.</summary>
        Friend Overridable Sub AddText(ByVal row As Object, ByVal parts As List(Of String))
            If Not Visible Then Return
            Dim value As String = Text
            For Each b As XRBinding In DataBindings
                If String.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase) Then
                    Dim bound = XtraReportBase.ReadField(row, b.DataMember)
                    If bound IsNot Nothing Then
                        value = If(String.IsNullOrEmpty(b.FormatString), Convert.ToString(bound), String.Format(b.FormatString, bound))
                    End If
                End If
            Next
            If Not String.IsNullOrEmpty(value) Then parts.Add(value)
            For Each child As XRControl In Controls
                child.AddText(row, parts)
            Next
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorders As Boolean = True
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRCheckBox
        Inherits XRControl
    End Class

    Public Class XRLine
        Inherits XRControl
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)
        Public Sub AddRange(ByVal controls As XRControl())
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.New(propertyName, dataSource, dataMember, String.Empty)
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits Collection(Of XRBinding)
        Public Sub AddRange(ByVal bindings As XRBinding())
            For Each b In bindings
                Add(b)
            Next
        End Sub
    End Class

    Public Class CalculatedField
        Inherits Component
        Public Property Name As String
        Public Property DataMember As String
        Public Property Expression As String
    End Class

    Public Class CalculatedFieldCollection
        Inherits Collection(Of CalculatedField)
        Public Sub AddRange(ByVal fields As CalculatedField())
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

    Public Class FormattingRule
        Inherits Component
        Public Property Name As String
    End Class

    Public Class FormattingRuleSheet
        Inherits Collection(Of FormattingRule)
        Public Sub AddRange(ByVal rules As FormattingRule())
            For Each r In rules
                Add(r)
            Next
        End Sub
    End Class

End Namespace
