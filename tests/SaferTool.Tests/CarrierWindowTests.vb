Imports System.IO

''' <summary>The two buttons of FrmResults, opened on a carrier by a USDOT search.</summary>
Public Class CarrierWindowTests
    ''' <summary>Clicks a button of the carrier's window; gives the window, the message boxes and the files the click wrote in folder.</summary>
    Private Shared Function ClickOnCarrier(dotNr As String, button As Func(Of FrmResults, Control), folder As String, pattern As String) As (Window As FrmResults, Boxes As List(Of Form), Files As String())
        Dim before As String() = Directory.GetFiles(folder, pattern)
        Dim results As FrmResults = Nothing
        Dim boxes As List(Of Form) = Nothing
        Using form As FrmDotInfo = SearchTests.SearchWindow()
            form.txtDotNr.Text = dotNr
            WhileShowing(AddressOf form.btnSearch.PerformClick,
                         Sub(window)
                             results = CType(window, FrmResults)
                             boxes = WhileShowing(Sub() Ui.Click(button(results)))
                         End Sub)
        End Using
        Return (results, boxes, Directory.GetFiles(folder, pattern).Except(before).ToArray())
    End Function

    <Fact>
    Sub GetReportWritesTheCarriersPdf()
        Dim clicked = ClickOnCarrier("3100003", Function(results) results.btnGetReport, Path.GetTempPath(), "*.pdf")
        Dim report As String = Text.Encoding.GetEncoding("iso-8859-1").GetString(File.ReadAllBytes(clicked.Files.Single()))
        File.Delete(clicked.Files.Single())
        Assert.StartsWith("%PDF-1.4" & vbLf & "%âãÏÓ" & vbLf, report)
        Assert.Contains("USDOT Number: 3100003", report)
        Assert.Contains("Legal Name: PRAIRIE HAUL CO", report)
        Assert.Equal("Unable to open PDF file", clicked.Boxes.Single().Text)
        Assert.False(clicked.Window.lblStatus.Visible)
        Assert.Equal("Ready", clicked.Window.lblStatus.Text)
    End Sub

    <Fact>
    Sub ShowDetailsDumpsTheDetailPage()
        Dim clicked = ClickOnCarrier("3100004", Function(results) results.btnShowDetails, Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dump*.txt")
        Dim lines As String() = File.ReadAllLines(clicked.Files.Single())
        File.Delete(clicked.Files.Single())
        Assert.Contains(lines, Function(line) line.EndsWith(":17 SUMMIT WAY, ROANOKE, VA 24011"))
        Assert.Contains(lines, Function(line) line.EndsWith(":<td>"))
        Assert.Equal("Unable to open Dump file", clicked.Boxes.Single().Text)
    End Sub
End Class
