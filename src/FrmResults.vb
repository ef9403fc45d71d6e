''' <summary>
''' Shows one Entry record's carrier fields in labels when the form is built, then keeps that Entry
''' for the two buttons, which send its rptNr as a POST value. The details button posts to the
''' details page, parses the returned HTML and hands the flattened node list to
''' AppMain.DumpCurNodes. The report button downloads the report as a PDF, saves it under a new
''' temporary name and opens it.
''' </summary>
Public Class FrmResults

    Private Const _detailsPage As String = "http://li-public.fmcsa.dot.gov/LIVIEW/pkg_carrquery.prc_getdetail "
    Private Const _detailsPostData As String = "pv_apcant_id={0}&pv_vpath=LIVIEW"
    Private Const _rptPage As String = "http://li-public.fmcsa.dot.gov/reports/rwservlet"
    Private Const _rptPostData As String = "hidden_run_parameters=lirpt&report=%2Fu01%2Foracle%2Flirpts%2Fli_carrier.rdf&p_apcant={0}&p_user=WEBLIVIEW"

    Private _Entry As Entry
    Public Sub New(ByVal Entry As Entry)
        InitializeComponent()
        Me._Entry = Entry

        Me.lblDotNr.Text = Entry.DOTNr
        ' Prefix and number are joined with no separator, so prefix "MC" and number 123 give
        ' "MC123".
        Me.lblDocket.Text = String.Format("{0}{1}", Entry.Prefix, Entry.DocketNr)
        Me.txtName.Text = Entry.LegalName
        Me.lblLocation.Text = String.Format("{0}, {1}", Entry.City, Entry.State)
        Me.lblDBA.Text = Entry.DBA

    End Sub
    ''' <summary>
    ''' The same rptNr that identifies the report also fills the details request's applicant id.
    ''' </summary>
    Private Sub LoadDetails(ByVal Entry As Entry)

        Dim uri = New Uri(_detailsPage)
        Dim strPost As String = String.Format(_detailsPostData, Entry.rptNr)
        Dim page As String = AppMain.InternetPageIO.GetPostedPage(uri, strPost, Nothing, True)
        Dim doc = MIL.Html.HtmlDocument.Create(page, False)
        Dim lstNodes = AppMain.GetNodeList(doc.Nodes, False)

        AppMain.DumpCurNodes(lstNodes, "")


    End Sub

    Private Sub btnShowDetails_Click(sender As Object, e As EventArgs) Handles btnShowDetails.Click
        LoadDetails(Me._Entry)
    End Sub

    Private Sub imgClose_Click(sender As Object, e As EventArgs) Handles imgClose.Click
        Me.Close()
    End Sub

    Private Sub btnGetReport_Click(sender As Object, e As EventArgs) Handles btnGetReport.Click
        With Me.lblStatus
            .Text = "Loading PDF file..."
            .Visible = True
        End With

        Dim uri = New Uri(_rptPage)
        Dim strPost As String = String.Format(_rptPostData, Me._Entry.rptNr)
        ' The PDF is binary: Latin-1 reads each byte as one character and writes it back unchanged.
        Dim Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding("iso-8859-1")
        Dim page As String = AppMain.InternetPageIO.GetPostedPage(uri, strPost, Nothing, True, Latin1)

        Dim FilePath As String = My.Computer.FileSystem.SpecialDirectories.Temp
        ' A new GUID per click gives each download its own file, so an earlier report is never
        ' overwritten.
        Dim FinalFileName As String = String.Format("{0}\{1}.pdf", FilePath, System.Guid.NewGuid().ToString())
        My.Computer.FileSystem.WriteAllText(FinalFileName, page, False, Latin1)

        ' Only opening the file is inside the Try, while the download and write run before it; the
        ' Finally resets the status label whether the open succeeds or fails.
        Try
            Process.Start(FinalFileName)
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Unable to open PDF file", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        Finally
            lblStatus.Visible = False
            lblStatus.Text = "Ready"
        End Try

    End Sub

End Class
