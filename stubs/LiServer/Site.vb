' Stand-in for the FMCSA Licensing & Insurance web site (li-public.fmcsa.dot.gov), which cannot be
' reached here. It answers the pages SaferTool asks for from the made-up carriers in carriers.csv.
' Start it with the port as its first argument (8080 when none), then start SaferTool with
' http_proxy=http://127.0.0.1:PORT so that the program's own addresses reach it.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

Public Module Site
    Private _Carriers As List(Of Dictionary(Of String, String))

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8080)
        Start(port)
        Console.WriteLine("L&I stand-in listening on port {0}", port)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Loads carriers.csv from the program's folder and answers requests on a background thread
    ''' until the listener is stopped.
    ''' </summary>
    Public Function Start(port As Integer) As HttpListener
        _Carriers = LoadCarriers(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "carriers.csv"))
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://*:{0}/", port))
        listener.Start()
        Dim worker As New Thread(
            Sub()
                While listener.IsListening
                    Try
                        Answer(listener.GetContext())
                    Catch ex As Exception When Not listener.IsListening
                    End Try
                End While
            End Sub) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function

    Private Function LoadCarriers(file As String) As List(Of Dictionary(Of String, String))
        Dim carriers As New List(Of Dictionary(Of String, String))
        Using parser As New TextFieldParser(file) With {.HasFieldsEnclosedInQuotes = True}
            parser.SetDelimiters(",")
            Dim names As String() = parser.ReadFields()
            While Not parser.EndOfData
                Dim values As String() = parser.ReadFields()
                Dim carrier As New Dictionary(Of String, String)
                For i As Integer = 0 To names.Length - 1
                    carrier(names(i)) = values(i)
                Next
                carriers.Add(carrier)
            End While
        End Using
        Return carriers
    End Function

    Private Sub Answer(context As HttpListenerContext)
        Dim fields As NameValueCollection = ReadFields(context.Request)
        Dim body As String = Nothing
        Dim contentType As String = "text/html"
        Select Case context.Request.Url.AbsolutePath
            Case "/LIVIEW/pkg_carrquery.prc_carrlist"
                body = CarrierList(fields)
            Case "/LIVIEW/pkg_carrquery.prc_getdetail"
                Dim carrier = FindByReport(fields("pv_apcant_id"))
                If carrier IsNot Nothing Then body = DetailPage(carrier)
            Case "/reports/rwservlet"
                Dim carrier = FindByReport(fields("p_apcant"))
                If carrier IsNot Nothing Then body = ReportPdf(carrier) : contentType = "application/pdf"
        End Select
        ' A PDF is binary: each of its characters is written as one byte.
        Dim charset As Encoding = If(contentType = "application/pdf", Encoding.GetEncoding("iso-8859-1"), Encoding.UTF8)
        Dim bytes As Byte() = charset.GetBytes(If(body, "Not Found"))
        With context.Response
            .StatusCode = If(body Is Nothing, 404, 200)
            .ContentType = contentType
            .ContentLength64 = bytes.Length
            .OutputStream.Write(bytes, 0, bytes.Length)
            .Close()
        End With
    End Sub

    ''' <summary>The url-decoded fields of a POST's form body, or of a GET's query string.</summary>
    Private Function ReadFields(request As HttpListenerRequest) As NameValueCollection
        Dim text As String = request.Url.Query.TrimStart("?"c)
        If request.HttpMethod = "POST" Then
            Using reader As New StreamReader(request.InputStream, Encoding.UTF8)
                text = reader.ReadToEnd()
            End Using
        End If
        Dim fields As New NameValueCollection
        For Each pair As String In text.Split("&"c)
            Dim parts As String() = pair.Split(New Char() {"="c}, 2)
            If parts.Length = 2 Then fields(Decode(parts(0))) = Decode(parts(1))
        Next
        Return fields
    End Function

    Private Function Decode(value As String) As String
        Return Uri.UnescapeDataString(value.Replace("+", " "))
    End Function

    Private Function FindByReport(number As String) As Dictionary(Of String, String)
        Return _Carriers.FirstOrDefault(Function(carrier) carrier("report_nr") = number)
    End Function

    ''' <summary>
    ''' The carriers whose USDOT number, or prefix and docket number, are equal to those asked for,
    ''' or whose legal or DBA name begins with the text asked for; a state narrows the list.
    ''' </summary>
    Private Function CarrierList(fields As NameValueCollection) As String
        Dim matches = _Carriers.Where(
            Function(c) (fields("n_dotno") <> "" AndAlso c("usdot_number") = fields("n_dotno")) OrElse
                        (fields("n_docketno") <> "" AndAlso c("prefix") = fields("s_prefix") AndAlso c("docket_number") = fields("n_docketno")) OrElse
                        BeginsWith(c("legal_name"), fields("s_legalname")) OrElse
                        BeginsWith(c("dba_name"), fields("s_dbaname"))).
            Where(Function(c) fields("s_state") = "" OrElse c("state") = fields("s_state"))
        Dim page As New StringBuilder("<html><head><title>Carrier Search Results</title></head><body>" & vbLf & "<table>" & vbLf)
        page.AppendLine("<tr><th id=""usdot_number"">USDOT Number</th><th id=""prefix"">Prefix</th><th id=""docket_number"">Docket Number</th><th id=""legal_name"">Legal Name</th><th id=""dba_name"">DBA Name</th><th id=""city"">City</th><th id=""state"">State</th><th id=""view_details"">View Details</th></tr>")
        For Each c In matches
            page.AppendLine("<tr>")
            For Each column As String In {"usdot_number", "prefix", "docket_number", "legal_name", "dba_name", "city"}
                page.AppendLine(Cell(column, c(column)))
            Next
            page.AppendLine(Cell("state", c("state").Substring(0, 2)))
            page.AppendFormat("<td headers=""view_details""><center><form method=""post"" action=""pkg_carrquery.prc_getdetail""><INPUT TYPE=""hidden"" NAME=""pv_vpath"" VALUE=""LIVIEW""><INPUT TYPE=""submit"" VALUE=""HTML""><INPUT TYPE=""hidden"" NAME=""pv_apcant_id"" VALUE=""{0}""></form></center></td>", c("report_nr"))
            page.AppendLine().AppendLine("</tr>")
        Next
        Return page.Append("</table>" & vbLf & "</body></html>").ToString()
    End Function

    Private Function BeginsWith(name As String, text As String) As Boolean
        Return text <> "" AndAlso name.StartsWith(text, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>A filled cell holds its value two elements deep; an empty one holds &amp;nbsp;.</summary>
    Private Function Cell(header As String, value As String) As String
        If value = "" Then Return String.Format("<td headers=""{0}"">&nbsp;</td>", header)
        Return String.Format("<td headers=""{0}""><center><font size=""2"">{1}</font></center></td>", header, WebUtility.HtmlEncode(value))
    End Function

    Private Function Facts(c As Dictionary(Of String, String)) As String(,)
        Return {{"Legal Name", c("legal_name")}, {"DBA Name", c("dba_name")}, {"USDOT Number", c("usdot_number")},
                {"Docket Number", c("prefix") & "-" & c("docket_number")}, {"Business Address", c("business_address")},
                {"Business Phone", c("business_phone")}, {"Mail Address", c("mail_address")}}
    End Function

    Private Function DetailPage(c As Dictionary(Of String, String)) As String
        Dim rows As String(,) = Facts(c)
        Dim page As New StringBuilder("<html><head><title>Carrier Details</title></head><body>" & vbLf & "<table>" & vbLf)
        For i As Integer = 0 To rows.GetLength(0) - 1
            page.AppendFormat("<tr><th>{0}:</th><td>{1}</td></tr>" & vbLf, rows(i, 0), WebUtility.HtmlEncode(rows(i, 1)))
        Next
        Return page.Append("</table>" & vbLf & "</body></html>").ToString()
    End Function

    ''' <summary>A one-page PDF of the carrier's record: ASCII text after the usual binary comment line.</summary>
    Private Function ReportPdf(c As Dictionary(Of String, String)) As String
        Dim rows As String(,) = Facts(c)
        Dim text As New StringBuilder("BT /F1 12 Tf 50 740 Td 18 TL (Licensing and Insurance - Carrier Details) Tj")
        For i As Integer = 0 To rows.GetLength(0) - 1
            text.AppendFormat(" ({0}: {1}) '", rows(i, 0), rows(i, 1).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)"))
        Next
        text.Append(" ET")
        Dim objects As String() = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>",
            String.Format("<< /Length {0} >>" & vbLf & "stream" & vbLf & "{1}" & vbLf & "endstream", text.Length, text)}
        Dim pdf As New StringBuilder("%PDF-1.4" & vbLf & "%" & ChrW(&HE2) & ChrW(&HE3) & ChrW(&HCF) & ChrW(&HD3) & vbLf)
        Dim offsets As New List(Of Integer)
        For i As Integer = 0 To objects.Length - 1
            offsets.Add(pdf.Length)
            pdf.AppendFormat("{0} 0 obj" & vbLf & "{1}" & vbLf & "endobj" & vbLf, i + 1, objects(i))
        Next
        Dim xref As Integer = pdf.Length
        pdf.AppendFormat("xref" & vbLf & "0 {0}" & vbLf & "0000000000 65535 f " & vbLf, objects.Length + 1)
        For Each offset As Integer In offsets
            pdf.AppendFormat("{0:D10} 00000 n " & vbLf, offset)
        Next
        pdf.AppendFormat("trailer" & vbLf & "<< /Size {0} /Root 1 0 R >>" & vbLf & "startxref" & vbLf & "{1}" & vbLf & "%%EOF" & vbLf, objects.Length + 1, xref)
        Return pdf.ToString()
    End Function
End Module
