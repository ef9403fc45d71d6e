Imports System.IO

''' <summary>InternetPageIO's GetPage, its page recording and its replay.</summary>
Public Class PageIOTests
    Private Shared ReadOnly Detail As String = "http://li-public.fmcsa.dot.gov/LIVIEW/pkg_carrquery.prc_getdetail?pv_apcant_id="

    <Fact>
    Sub RecordingReplaysThePagesInOrder()
        UseLiSite()
        Dim dumpFile As String = Path.GetTempFileName()
        Dim allPages As String = Path.GetTempFileName()
        Dim recorder As New InternetPageIO(0)
        recorder.EnablePageDumpWrites(dumpFile)
        Dim pages As String() = {recorder.GetPage(New Uri(Detail & "700101")), recorder.GetPage(New Uri(Detail & "700105"))}
        Assert.Contains("LONE STAR FREIGHT LLC", pages(0))
        Assert.Contains("NORTHERN PINE LOGISTICS LTD", pages(1))
        recorder.WriteAllPages(allPages)
        recorder.SaveDump()
        Assert.Equal("000000" & pages(0) & "000001" & pages(1), File.ReadAllText(allPages))

        UseNoSite()
        Dim player As New InternetPageIO(0)
        player.EnablePageDumpReading(dumpFile)
        Assert.Equal(pages, {player.GetPage(New Uri(Detail)), player.GetPage(New Uri(Detail))})
        File.Delete(dumpFile)
        File.Delete(allPages)
    End Sub

    <Fact>
    Sub MissingDumpLeavesNothingToReplay()
        Dim player As New InternetPageIO(0)
        player.EnablePageDumpReading(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() player.GetPage(New Uri(Detail)))
    End Sub

    <Fact>
    Sub UnreachableAddressGivesItsMessage()
        UseNoSite()
        Assert.StartsWith("?Unable to access web page - ", New InternetPageIO(0).GetPage(New Uri(Detail & "700101")))
    End Sub

    <Fact>
    Sub GetPageWaitsTheSetTimeBetweenPages()
        UseLiSite()
        Dim io As New InternetPageIO(0) With {.WaitTimeInSeconds = 1}
        Dim waited As Boolean = False
        AddHandler io.Waiting, Sub(source, e) waited = True
        io.GetPage(New Uri(Detail & "700101"))
        Dim pause As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Assert.Contains("BLUE RIDGE CARRIERS INC", io.GetPage(New Uri(Detail & "700104")))
        Assert.True(pause.ElapsedMilliseconds >= 1000)
        Assert.True(waited)
    End Sub

    <Fact>
    Sub CancelDuringTheWaitStopsGetPage()
        UseLiSite()
        Dim io As New InternetPageIO(5)
        AddHandler io.Waiting, Sub(source, e) source.Cancel()
        Assert.Equal("?Cancelled", io.GetPage(New Uri(Detail & "700101")))
    End Sub
End Class
