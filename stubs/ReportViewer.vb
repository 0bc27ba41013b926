' STAND-IN for Microsoft.Reporting.WinForms (the ReportViewer control), which no registry here
' serves. Only the members that jalmetec calls: it reads the .rdlc at ReportPath, refuses a
' parameter that the report does not declare, shows the parameters and the rows of the report's
' data set as plain text, and Render("PDF") gives a simple one-page PDF of that text.
Imports System.Globalization
Imports System.Text
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class Warning
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String

        Public Sub New(ten As String, giatri As String)
            Name = ten
            Value = giatri
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ten As String, giatri As Object)
            Name = ten
            Value = giatri
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportPath As String
        Private thamso As New Dictionary(Of String, String)

        ' A doubled \ counts once, as it does on Windows.
        Private Function Phan(ten As String) As IEnumerable(Of XElement)
            Dim tep As String = ReportPath
            Do While tep.Contains("\\")
                tep = tep.Replace("\\", "\")
            Loop
            Return XDocument.Load(tep).Descendants().Where(Function(x) x.Name.LocalName = ten)
        End Function

        Public Sub SetParameters(ds As IEnumerable(Of ReportParameter))
            Dim khai = Phan("ReportParameter").Select(Function(x) x.Attribute("Name").Value).ToList()
            For Each p In ds
                If Not khai.Contains(p.Name) Then Throw New ArgumentException("An attempt was made to set a report parameter '" + p.Name + "' that is not defined in this report.")
                thamso(p.Name) = p.Value
            Next
        End Sub

        ' The parameters in the order the report declares them, then its data set's rows.
        Friend Function Noidung() As String
            Dim sb As New StringBuilder
            For Each p In Phan("ReportParameter")
                Dim ten = p.Attribute("Name").Value
                sb.AppendLine(ten + ": " + If(thamso.ContainsKey(ten), thamso(ten), ""))
            Next
            For Each tap In Phan("DataSet")
                Dim truong = tap.Descendants().Where(Function(x) x.Name.LocalName = "DataField").Select(Function(x) x.Value).ToList()
                sb.AppendLine(String.Join(" | ", truong))
                Dim nguon = DataSources.FirstOrDefault(Function(d) d.Name = tap.Attribute("Name").Value)
                ' A data set with no supplied source just gets no rows here. The real LocalReport
                ' stops with an error that no data source instance was supplied.
                If nguon IsNot Nothing Then
                    For Each r As DataRow In CType(nguon.Value, DataTable).Rows
                        sb.AppendLine(String.Join(" | ", truong.Select(Function(t) r(t).ToString)))
                    Next
                End If
            Next
            Return sb.ToString
        End Function

        ''' <summary>
        ''' dinhdang and deviceInfo are ignored, the result is always this one-page PDF, and
        ''' encoding is left as it was passed. The real Render produces the format asked for.
        ''' </summary>
        Public Function Render(dinhdang As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef extension As String, ByRef streams() As String, ByRef warnings() As Warning) As Byte()
            mimeType = "application/pdf"
            extension = "pdf"
            streams = {}
            warnings = {}
            ' Helvetica has no Vietnamese letters, so the marks are dropped.
            Dim chu As New StringBuilder
            For Each c In Noidung().Replace("đ", "d").Replace("Đ", "D").Normalize(NormalizationForm.FormD)
                If AscW(c) < 128 Then chu.Append(c)
            Next
            Dim noi As New StringBuilder("BT /F1 8 Tf 30 820 Td 10 TL")
            For Each dong In chu.ToString.Split(ControlChars.Lf)
                noi.Append(" (" + dong.TrimEnd(ControlChars.Cr).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") + ") '")
            Next
            noi.Append(" ET")
            Dim doituong() As String = {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>",
                "<< /Length " & noi.Length & " >>" & vbLf & "stream" & vbLf & noi.ToString & vbLf & "endstream"}
            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim vitri As New List(Of Integer)
            For i = 0 To doituong.Length - 1
                vitri.Add(pdf.Length)
                pdf.Append((i + 1) & " 0 obj" & vbLf & doituong(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = pdf.Length
            pdf.Append("xref" & vbLf & "0 " & (doituong.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each v In vitri
                pdf.Append(v.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & (doituong.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return Global.System.Text.Encoding.ASCII.GetBytes(pdf.ToString)
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Private hop As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Public Property ProcessingMode As ProcessingMode
        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub New()
            Controls.Add(hop)
        End Sub

        Public Sub Reset()
            _LocalReport = New LocalReport
            hop.Text = ""
        End Sub

        ''' <summary>
        ''' The text is filled at once, while the real control renders in the background.
        ''' </summary>
        Public Sub RefreshReport()
            hop.Text = LocalReport.Noidung()
        End Sub

        ''' <summary>
        ''' This body is empty, so the view does not change, unlike the real control, which switches
        ''' to print layout.
        ''' </summary>
        Public Sub SetDisplayMode(kieu As DisplayMode)
        End Sub
    End Class
End Namespace
