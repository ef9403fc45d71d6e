''' <summary>
''' Fetches web pages over HTTP GET or form POST while enforcing a minimum delay between requests,
''' and can record fetched pages for later replay from an XML file. Each request first calls Wait,
''' which pumps the UI message loop and raises Waiting until the next permitted time or a Cancel. It
''' then performs the request and pushes the next permitted time forward by WaitTimeInSeconds.
''' Events report each phase to the caller. In writing mode GetPage appends each result to _Pages
''' for SaveDump or WriteAllPages. In reading mode ReadDump loads _Pages, and GetPage returns them
''' in order with no delay or network access.
''' </summary>
Public Class InternetPageIO
    Public Class InternetPageIOEventArgs
        Inherits EventArgs
        Public SecsToWait As Long
        Public Canceled As Boolean
        Public State As String

        Sub New(State As String, WaitForTime As DateTime, Optional Canceled As Boolean = False)
            Me.State = State
            ' DateDiff by seconds counts whole seconds from now to the target, so a target already
            ' passed yields zero or a negative count.
            SecsToWait = DateAndTime.DateDiff(DateInterval.Second, DateTime.Now, WaitForTime)
            Me.Canceled = Canceled
        End Sub
    End Class

    Public Class WaitingEventArgs
        Inherits EventArgs
        Public SecsToWait As Long
        Public Aborted As Boolean
        Public Message As String
        Public LoadingObject As Object

        Sub New(LoadingObject As Object, Message As String, Optional Aborted As Boolean = False)
            Me.LoadingObject = LoadingObject
            Me.Aborted = Aborted
            Me.Message = Message
        End Sub
        Sub New(LoadingObject As Object, WaitForTime As DateTime, Optional Aborted As Boolean = False)
            Me.LoadingObject = LoadingObject
            SecsToWait = DateAndTime.DateDiff(DateInterval.Second, DateTime.Now, WaitForTime)
            Me.Aborted = Aborted
            Me.Message = ""
        End Sub
    End Class
    ''' <summary>
    ''' Earliest time the next request may start; it keeps its default year-1 value until Wait,
    ''' ResetWaitTime or the WaitTimeInSeconds setter assigns it.
    ''' </summary>
    Private _WaitForTime As DateTime
    Private _WaitTimeInSeconds As Double
    Private _AbortFlag As Boolean = False
    Private _Busy As Boolean = False
    ''' <summary>
    ''' Set by GetPage and GetPostedPage and echoed in every WaitingEventArgs, so handlers can tell
    ''' which request is waiting.
    ''' </summary>
    Private _CurrentObjectLoading As Object

    Public Event Waiting(Source As InternetPageIO, e As WaitingEventArgs)
    Public Event Completed(Source As InternetPageIO, e As InternetPageIOEventArgs)
    Public Event IO(Source As InternetPageIO, e As InternetPageIOEventArgs)
    Public Event StartingDownload(Source As InternetPageIO, e As WaitingEventArgs)
    Public Event Starting(Source As InternetPageIO, e As WaitingEventArgs)
    Public Event Cancelled(Source As InternetPageIO, e As InternetPageIOEventArgs)

    Sub New(WaitTimeInSeconds As Double)
        _WaitTimeInSeconds = WaitTimeInSeconds
    End Sub
    Public Sub Cancel()
        ' Wait clears this flag on entry, so a Cancel takes effect only while a wait loop is
        ' running or between Wait returning and the dump read in GetPage.
        _AbortFlag = True
    End Sub
    Public Enum PageDumpModeENUM
        None
        Writing
        Reading
    End Enum
    Private _DumpMode As PageDumpModeENUM = PageDumpModeENUM.None
    ''' <summary>
    ''' Starts at -1 so the first pre-increment in GetPage replays _Pages(0).
    ''' </summary>
    Private _DumpLastPage As Integer = -1
    Private _Pages As List(Of String)

    ''' <summary>
    ''' Only sets up in-memory recording; nothing reaches disk until SaveDump or WriteAllPages is
    ''' called.
    ''' </summary>
    Public Sub EnablePageDumpWrites(Filename As String)
        _DumpMode = PageDumpModeENUM.Writing
        _DumpFilename = Filename
        _Pages = New List(Of String)
    End Sub
    Public Sub EnablePageDumpReading(filename As String)
        _DumpMode = PageDumpModeENUM.Reading
        _DumpFilename = filename
        _Pages = New List(Of String)
        ReadDump()
    End Sub


    Property WaitTimeInSeconds As Double
        Get
            Return _WaitTimeInSeconds
        End Get
        Set(value As Double)
            _WaitTimeInSeconds = value
            ' Setting the target to now lets the next request start immediately under the new
            ' interval.
            _WaitForTime = Date.Now
        End Set
    End Property
    Private Sub ResetWaitTime()
        ' Example: with WaitTimeInSeconds = 3, a call when a response arrives at time t blocks the
        ' next request until t + 3 s.
        _WaitForTime = DateAdd(DateInterval.Second, _WaitTimeInSeconds, Date.Now)
    End Sub
    ReadOnly Property Canceled
        Get
            Return _AbortFlag
        End Get
    End Property

    Public Function Wait(Optional ByVal IgnoreWaitTime As Boolean = False, Optional WaitingMsg As String = "Waiting") As Boolean
        _AbortFlag = False
        If _DumpMode = PageDumpModeENUM.Reading Then
            Return True
        End If
        ' The unset default date is replaced with five seconds from now, so the first request
        ' waits about five seconds unless the setter has already run.
        If _WaitForTime.Year < 2000 Then _WaitForTime = Now.AddSeconds(5)
        If IgnoreWaitTime Then Return True
        ' A zero or negative interval skips the loop entirely, but the wait time is still reset
        ' and Completed still fires below.
        If _WaitTimeInSeconds > 0 Then
            _Busy = True
            While True
                ' New args each pass so SecsToWait counts down as the loop spins.
                Dim args As New WaitingEventArgs(_CurrentObjectLoading, _WaitForTime, False)

                RaiseEvent Waiting(Me, args)
                If Now >= _WaitForTime Then Exit While
                If _AbortFlag Then
                    _Busy = False
                    RaiseEvent Cancelled(Me, New InternetPageIOEventArgs("Cancelled", Now(), True))
                    Return False
                End If
                ' Pumps messages so the UI stays responsive and a Cancel click can set _AbortFlag
                ' during the loop.
                Application.DoEvents()
            End While
        End If
        _Busy = False
        ' Schedules the next permitted start from the moment this wait ends; GetPage and
        ' GetPostedPage reset it again once a response arrives.
        ResetWaitTime()
        RaiseEvent Completed(Me, New InternetPageIOEventArgs("", _WaitForTime, _AbortFlag))
        Return True
    End Function
    ReadOnly Property Busy() As Boolean
        Get
            Return _Busy
        End Get
    End Property

    ''' <summary>
    ''' Failure and cancellation results are returned as strings beginning with "?" rather than
    ''' thrown as exceptions.
    ''' </summary>
    Private Const errServerNotResponding As String = "?WebServer not responding"
    Private Const errUnknownInternetError As String = "?Error accessing the Internet"
    Private Const errCantAccessWebPage As String = "?Unable to access web page - {0}"

    Public Function GetPage(URI As Uri, Optional LoadingObject As Object = Nothing) As String
        _CurrentObjectLoading = LoadingObject
        RaiseEvent Starting(Me, New WaitingEventArgs(_CurrentObjectLoading, "", False))
        If Wait(False) Then
            RaiseEvent StartingDownload(Me, New WaitingEventArgs(_CurrentObjectLoading, "Loading...", False))
            If _DumpMode = PageDumpModeENUM.Reading Then
                ' Advances through the recorded pages in call order, so replay only matches if
                ' requests are issued in the same sequence as when the dump was written.
                _DumpLastPage += 1
                If Not _AbortFlag Then
                    Return _Pages(_DumpLastPage)
                Else
                    RaiseEvent Completed(Me, New InternetPageIOEventArgs("Cancelled", Now(), True))
                    Return "?Cancelled"
                End If
            Else
                Dim str As String = "?"
                Dim objResponse As Net.HttpWebResponse = Nothing
                Try
                    Application.DoEvents()
                    Dim objRequest As System.Net.WebRequest = System.Net.WebRequest.Create(URI.OriginalString)
                    Application.DoEvents()
                    ' Timeout is in milliseconds: 40 seconds for the response.
                    objRequest.Timeout = 40000

                    RaiseEvent IO(Me, New InternetPageIOEventArgs("Reading from Server", Now, False))
                    objResponse = objRequest.GetResponse

                    ' Restarts the spacing from when the server answered, so slow responses do not
                    ' eat into the delay before the next request.
                    ResetWaitTime()

                    Application.DoEvents()
                    If objResponse.StatusDescription <> "OK" Then RaiseEvent Completed(Me, New InternetPageIOEventArgs("Error", Now, False)) : Return "?" & objResponse.StatusDescription
                    Dim Stream As IO.Stream = objResponse.GetResponseStream()
                    Dim sr As New IO.StreamReader(Stream)
                    Application.DoEvents()
                    str = sr.ReadToEnd

                    Application.DoEvents()

                    sr.Close()
                    Stream.Close()
                    objResponse.Close()

                Catch ex As Exception
                    RaiseEvent Completed(Me, New InternetPageIOEventArgs("Exception", Now, False))
                    Return String.Format(errCantAccessWebPage, ex.Message)
                Finally
                    ' Also releases the connection when the status is not OK or the read fails.
                    If objResponse IsNot Nothing Then objResponse.Close()
                End Try
                RaiseEvent Completed(Me, New InternetPageIOEventArgs("", Now, False))
                ' Only successful fetches are recorded; the error and cancel paths above return
                ' before this line.
                If _DumpMode = PageDumpModeENUM.Writing Then _Pages.Add(str)
                Return str
            End If
        Else
            RaiseEvent Completed(Me, New InternetPageIOEventArgs("Cancelled", Now(), True))
            Return "?Cancelled"
        End If
    End Function

    ''' <summary>
    ''' Unlike GetPage, posted requests are neither replayed from nor recorded into the page dump;
    ''' ignoreWait lets a caller skip the delay.
    ''' </summary>
    Public Function GetPostedPage(URI As Uri, PostData As String,
                                  Optional LoadingObject As Object = Nothing,
                                  Optional ignoreWait As Boolean = False,
                                  Optional ResponseEncoding As Text.Encoding = Nothing) As String
        Dim sb As New System.Text.StringBuilder("")
        Dim req As Net.HttpWebRequest = Nothing
        Dim resp As Net.WebResponse = Nothing
        _CurrentObjectLoading = LoadingObject
        RaiseEvent Starting(Me, New WaitingEventArgs(_CurrentObjectLoading, "", False))
        If Wait(ignoreWait) Then
            RaiseEvent StartingDownload(Me, New WaitingEventArgs(_CurrentObjectLoading, "Loading...", False))

            req = DirectCast(Net.WebRequest.Create(URI), System.Net.HttpWebRequest)
            req.Method = "POST"
            ' ContentLength must be the UTF-8 byte count, not the character count; for example
            ' "a=é" is 3 characters but 4 bytes.
            Dim data As Byte() = Text.Encoding.UTF8.GetBytes(PostData)
            req.ContentType = "application/x-www-form-urlencoded"
            req.ContentLength = data.Length
            Try
                RaiseEvent IO(Me, New InternetPageIOEventArgs("Reading fron Server", Now, False))
                Dim reqstream As IO.Stream = req.GetRequestStream()
                reqstream.Write(data, 0, data.Length)
                reqstream.Close()

            Catch ex As Exception
                RaiseEvent Completed(Me, New InternetPageIOEventArgs("Exception", Now, False))
                Return "?" & ex.Message
            End Try
            Try
                Application.DoEvents()
                ' Set after the body is sent: 20 seconds for the response.
                req.Timeout = 20000
                resp = req.GetResponse
                ResetWaitTime()

                Dim stream As System.IO.Stream = resp.GetResponseStream()
                ' Falls back to UTF-8 when the caller gives no encoding.
                Dim oEncoding As Text.Encoding = If(ResponseEncoding, Text.Encoding.GetEncoding("utf-8"))
                Dim sr As New System.IO.StreamReader(stream, oEncoding)

                ' VB array bounds are inclusive, so this holds 257 chars, while each read asks for
                ' at most 256.
                Dim Buffer(256) As Char
                Dim count As Integer = sr.Read(Buffer, 0, 256)
                While count > 0
                    sb.Append(Buffer, 0, count)
                    count = sr.Read(Buffer, 0, 256)
                End While

                sr.Close()
                resp.Close()
            Catch ex As System.Net.WebException
                Application.DoEvents()
                Return String.Format("{0}->{1}", errServerNotResponding, ex.Message)
            Catch ex As Exception
                Application.DoEvents()
                Return String.Format("{0}->{1}", errUnknownInternetError, ex.Message)
            Finally
                ' Also releases the connection when the read fails.
                If resp IsNot Nothing Then resp.Close()
            End Try
            RaiseEvent Completed(Me, New InternetPageIOEventArgs("", Now, False))
            Return sb.ToString
        Else
            RaiseEvent Completed(Me, New InternetPageIOEventArgs("", Now(), True))
            Return "?Canceled"
        End If

    End Function

    ''' <summary>
    ''' The first page overwrites the file and every later page appends, each prefixed by its
    ''' six-digit index, e.g. page 7 starts with "000007".
    ''' </summary>
    Public Sub WriteAllPages(Filename As String)
        For Ix As Integer = 0 To _Pages.Count - 1
            My.Computer.FileSystem.WriteAllText(
                Filename, _
                String.Format("{0}{1}",
                              Ix.ToString("000000"),
                              _Pages(Ix)), Not Ix = 0)

        Next
    End Sub

    Private _DumpDataSet
    Private _DumpFilename As String

    ''' <summary>
    ''' A missing file is ignored and leaves _Pages as it was; other read failures show a message
    ''' and also leave it unchanged.
    ''' </summary>
    Sub ReadDump()
        Dim ds = GetDumpDataset()
        Try
            ds.ReadXml(_DumpFilename)
        Catch ex As System.IO.FileNotFoundException
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exception when reading " & _DumpFilename, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim Level As Integer
        Try
            ' Rows(0)(0) is the MetadataLevel column of the first Configuration row; an empty
            ' table or missing row throws into the handler below.
            If Not Integer.TryParse(ds.Tables("Configuration").Rows(0)(0), Level) Then
                MessageBox.Show("Config file is invalid", "Can't Read data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exception when reading Metadata Level", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Only level 0 or below is accepted, which is what SaveDump writes.
        If Level > 0 Then
            MessageBox.Show("Config file written with different version of application", "Can't read data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Pages are replaced in file row order, which GetPage relies on when replaying by index.
        _Pages = New List(Of String)
        For Each dbrow As DataRow In ds.Tables("Dump").Rows
            _Pages.Add(dbrow("HTML"))
        Next
    End Sub

    ''' <summary>
    ''' Persists the pages recorded since EnablePageDumpWrites to _DumpFilename as XML, together
    ''' with one configuration row that ReadDump checks.
    ''' </summary>
    Sub SaveDump()
        Dim ds = GetDumpDataset()
        With ds.Tables("Configuration")
            Dim dbrow As DataRow = .NewRow
            dbrow("MetadataLevel") = 0
            dbrow("DateCreated") = Now
            dbrow("Author") = "Sample Author (author@mail.example)"
            dbrow("Description") = "Dump file"
            .Rows.Add(dbrow)
        End With
        With ds.Tables("Dump")
            For Ix As Integer = 0 To _Pages.Count - 1
                Dim dbrow As DataRow = .NewRow
                ' Column 0 is Seq, the zero-padded index, and column 1 is HTML, the page text that
                ' ReadDump reads back.
                dbrow(0) = Ix.ToString("000000")
                dbrow(1) = _Pages(Ix)
                .Rows.Add(dbrow)
            Next
        End With
        Try
            ds.WriteXml(_DumpFilename)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Unable to write to " & _DumpFilename, MessageBoxButtons.OK)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' ReadDump and SaveDump share this schema, so XML read back lands in the same typed tables and
    ''' columns that were written.
    ''' </summary>
    Function GetDumpDataset() As DataSet
        Dim ds As New DataSet("Dump")
        With ds.Tables.Add("Configuration")
            .Columns.Add("MetadataLevel", GetType(Integer))
            .Columns.Add("DateCreated", GetType(DateTime))
            .Columns.Add("Author", GetType(String))
            .Columns.Add("Description", GetType(String))
        End With

        With ds.Tables.Add("Dump")
            .Columns.Add("Seq", GetType(String))
            .Columns.Add("HTML", GetType(String))
        End With
        Return ds
    End Function

End Class
