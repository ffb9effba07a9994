' Stand-in for the DevExpress WinForms suite (see README): written from the program's callers.
' A report keeps its data source, bands, controls and bindings. Its "document" is the list of
' its texts with the bound values (ToLines): the preview window shows that list, and a saved
' layout is the band and control tree as XML, read back by FromStream.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Text
Imports System.Xml.Linq
Imports DevExpress.XtraPrinting.Drawing

Namespace Global.DevExpress.XtraReports.UI

    Public Class Band
        Inherits XRControl
        Public Property Height As Integer
        Public Property HeightF As Single
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class BandCollection
        Inherits Collection(Of Band)
        Public Sub AddRange(ByVal bands As Band())
            For Each b In bands
                Add(b)
            Next
        End Sub
    End Class

    Public Class XtraReportBase
        Inherits Band

        Public ReadOnly Property Bands As New BandCollection()
        Public Property DataSource As Object
        Public Property DataMember As String = String.Empty

        ''' <summary>Print order of the bands: headers, details, footers.</summary>
        Private Shared Function BandOrder(ByVal b As Band) As Integer
            If TypeOf b Is TopMarginBand Then Return 0
            If TypeOf b Is PageHeaderBand Then Return 1
            If TypeOf b Is DetailBand Then Return 2
            If TypeOf b Is DetailReportBand Then Return 3
            If TypeOf b Is ReportFooterBand Then Return 4
            If TypeOf b Is PageFooterBand Then Return 5
            Return 6
        End Function

        Friend Sub AddLines(ByVal data As Object, ByVal lines As List(Of String))
            Dim rows = GetRows(If(DataSource, data), DataMember)
            Dim first As Object = If(rows.Count > 0, rows(0), Nothing)
            For Each b In Bands.OrderBy(Function(x) BandOrder(x))
                If Not b.Visible Then Continue For
                If TypeOf b Is DetailReportBand Then
                    CType(b, DetailReportBand).AddLines(If(DataSource, data), lines)
                ElseIf TypeOf b Is DetailBand Then
                    For Each row In rows
                        AddLine(b, row, lines)
                    Next
                Else
                    AddLine(b, first, lines)
                End If
            Next
        End Sub

        Private Shared Sub AddLine(ByVal b As Band, ByVal row As Object, ByVal lines As List(Of String))
            Dim parts As New List(Of String)
            For Each c As XRControl In b.Controls
                c.AddText(row, parts)
            Next
            If parts.Count > 0 Then lines.Add(String.Join("    ", parts))
        End Sub

        ''' <summary>The rows of a data source: a DataSet's table named by the member (or its first), a table, a view or a list.</summary>
        Friend Shared Function GetRows(ByVal source As Object, ByVal member As String) As List(Of Object)
            Dim name As String = If(member, String.Empty).Split("."c).Last()
            Dim ds = TryCast(source, DataSet)
            If ds IsNot Nothing Then
                If ds.Tables.Contains(name) Then
                    source = ds.Tables(name)
                ElseIf ds.Relations.Contains(name) Then
                    source = ds.Relations(name).ChildTable
                ElseIf ds.Tables.Count > 0 Then
                    source = ds.Tables(0)
                Else
                    source = Nothing
                End If
            End If
            If TypeOf source Is DataTable Then source = CType(source, DataTable).DefaultView
            Dim list As New List(Of Object)
            If TypeOf source Is IEnumerable AndAlso Not TypeOf source Is String Then
                For Each item In CType(source, IEnumerable)
                    list.Add(item)
                Next
            ElseIf source IsNot Nothing AndAlso Not TypeOf source Is Type Then
                list.Add(source)
            End If
            Return list
        End Function

        ''' <summary>The value of a data field (the last part of a binding's member) in a row, or Nothing.</summary>
        Friend Shared Function ReadField(ByVal row As Object, ByVal member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim name As String = member.Split("."c).Last()
            Dim prop = TypeDescriptor.GetProperties(row).Find(name, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(row)
        End Function
    End Class

    Public Class DetailReportBand
        Inherits XtraReportBase
        Public Property Level As Integer
    End Class

    Public Class XtraReport
        Inherits XtraReportBase
        Implements ISupportInitialize

        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection()
        Public ReadOnly Property FormattingRuleSheet As New FormattingRuleSheet()
        Public ReadOnly Property Watermark As New PageWatermark()
        Public Property Margins As System.Drawing.Printing.Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property Landscape As Boolean
        Public Property Version As String
        Public Property XmlDataPath As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The report as text, one line per printed band; with no DataSource, the data comes from XmlDataPath.</summary>
        Friend Function ToLines() As List(Of String)
            Dim data As Object = Nothing
            If DataSource Is Nothing AndAlso Not String.IsNullOrEmpty(XmlDataPath) AndAlso File.Exists(XmlDataPath) Then
                Dim ds As New DataSet()
                ds.ReadXml(XmlDataPath)
                data = ds
            End If
            Dim lines As New List(Of String)
            If Not String.IsNullOrEmpty(Watermark.Text) Then lines.Add(Watermark.Text)
            AddLines(data, lines)
            Return lines
        End Function

        ''' <summary>Writes the report's lines (as the preview shows them) to the file.</summary>
        Public Sub ExportToPdf(ByVal path As String)
            File.WriteAllLines(path, ToLines(), Encoding.UTF8)
        End Sub

        Public Sub SaveLayout(ByVal stream As Stream)
            Dim doc As New XDocument(LayoutElement(Me))
            Dim settings As New Xml.XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True, .CloseOutput = False}
            Using w = Xml.XmlWriter.Create(stream, settings)
                doc.Save(w)
            End Using
        End Sub

        ''' <summary>Reads a layout written by SaveLayout, from the start of the stream.</summary>
        Public Shared Function FromStream(ByVal stream As Stream, ByVal loadState As Boolean) As XtraReport
            If stream.CanSeek Then stream.Position = 0
            Dim root = XDocument.Load(stream).Root
            Dim report As New XtraReport()
            ReadLayout(root, report)
            Return report
        End Function

        Private Shared Function LayoutElement(ByVal c As XRControl) As XElement
            Dim e As New XElement("Control", New XAttribute("Type", c.GetType().Name), New XAttribute("Name", If(c.Name, String.Empty)),
                                  New XAttribute("Text", If(c.Text, String.Empty)), New XAttribute("Visible", c.Visible))
            For Each b As XRBinding In c.DataBindings
                e.Add(New XElement("Binding", New XAttribute("Property", If(b.PropertyName, String.Empty)),
                                   New XAttribute("Member", If(b.DataMember, String.Empty)), New XAttribute("Format", If(b.FormatString, String.Empty))))
            Next
            For Each child As XRControl In c.Controls
                e.Add(LayoutElement(child))
            Next
            Dim rb = TryCast(c, XtraReportBase)
            If rb IsNot Nothing Then
                e.Add(New XAttribute("DataMember", If(rb.DataMember, String.Empty)))
                For Each band In rb.Bands
                    e.Add(LayoutElement(band))
                Next
            End If
            Return e
        End Function

        Private Shared Sub ReadLayout(ByVal e As XElement, ByVal c As XRControl)
            c.Name = CStr(e.Attribute("Name"))
            c.Text = CStr(e.Attribute("Text"))
            c.Visible = Not String.Equals(CStr(e.Attribute("Visible")), "false", StringComparison.OrdinalIgnoreCase)
            If TypeOf c Is XtraReportBase Then CType(c, XtraReportBase).DataMember = CStr(e.Attribute("DataMember"))
            For Each b In e.Elements("Binding")
                c.DataBindings.Add(New XRBinding(CStr(b.Attribute("Property")), Nothing, CStr(b.Attribute("Member")), CStr(b.Attribute("Format"))))
            Next
            For Each child In e.Elements("Control")
                Dim t = GetType(XRControl).Assembly.GetType("DevExpress.XtraReports.UI." & CStr(child.Attribute("Type")))
                Dim item As XRControl = If(t IsNot Nothing AndAlso GetType(XRControl).IsAssignableFrom(t), CType(Activator.CreateInstance(t), XRControl), New XRLabel())
                ReadLayout(child, item)
                If TypeOf item Is Band AndAlso TypeOf c Is XtraReportBase Then
                    CType(c, XtraReportBase).Bands.Add(CType(item, Band))
                Else
                    c.Controls.Add(item)
                End If
            Next
        End Sub

    End Class

    ''' <summary>The preview window: the report's lines in a read-only text box.</summary>
    Friend Class ReportPreviewForm
        Inherits Form

        Public Sub New(ByVal report As XtraReport)
            Text = If(String.IsNullOrEmpty(report.Name), report.GetType().Name, report.Name)
            Size = New Size(800, 600)
            Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill,
                                           .Text = String.Join(Environment.NewLine, report.ToLines())})
        End Sub
    End Class

    Public Module XtraReportPreviewExtensions

        <System.Runtime.CompilerServices.Extension()>
        Public Sub ShowPreview(ByVal report As XtraReport)
            Dim f As New ReportPreviewForm(report)
            f.Show()
        End Sub

        ''' <summary>Printing does nothing here.</summary>
        <System.Runtime.CompilerServices.Extension()>
        Public Sub Print(ByVal report As XtraReport)
        End Sub

        <System.Runtime.CompilerServices.Extension()>
        Public Sub ShowPreviewDialog(ByVal report As XtraReport)
            Using f As New ReportPreviewForm(report)
                f.ShowDialog()
            End Using
        End Sub

    End Module

End Namespace
