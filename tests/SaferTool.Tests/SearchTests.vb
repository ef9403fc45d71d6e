''' <summary>The four searches of FrmDotInfo, run against the L&amp;I stand-in's carriers.csv.</summary>
Public Class SearchTests
    ''' <summary>
    ''' LoneStar and LoneStarLines are the two rows that a "LONE STAR" search in TEXAS matches, in
    ''' that order. They are shared by several tests. LoneStarLines has no DBA, and
    ''' ParseReadsEachRowIntoAnEntry relies on that.
    ''' </summary>
    Private Shared ReadOnly LoneStar As New Entry With {.DOTNr = "3100001", .Prefix = "MC", .DocketNr = "910001", .LegalName = "LONE STAR FREIGHT LLC", .DBA = "LSF EXPRESS", .City = "AUSTIN", .State = "TX", .rptNr = "700101"}
    Private Shared ReadOnly LoneStarLines As New Entry With {.DOTNr = "3100002", .Prefix = "MC", .DocketNr = "910002", .LegalName = "LONE STAR FREIGHT LINES INC", .City = "HOUSTON", .State = "TX", .rptNr = "700102"}

    ''' <summary>
    ''' Calls UseLiSite before the form is built and shown, so every search from it reaches the site
    ''' whose carriers.csv holds the expected rows. Callers dispose the form through Using.
    ''' </summary>
    Friend Shared Function SearchWindow() As FrmDotInfo
        UseLiSite()
        SearchWindow = New FrmDotInfo()
        SearchWindow.Show()
    End Function

    ''' <summary>
    ''' Clicks Search and demands exactly one FrmResults among the windows that opened. Single fails
    ''' if the search opened a message box or a selection list instead.
    ''' </summary>
    Private Shared Function SearchShows(form As FrmDotInfo) As FrmResults
        Return WhileShowing(AddressOf form.btnSearch.PerformClick).OfType(Of FrmResults).Single()
    End Function

    <Fact>
    Sub LegalNameAndState()
        Using form As FrmDotInfo = SearchWindow()
            ' The lower-case name still finds "PRAIRIE HAUL CO", so name matching ignores case.
            ' The state is picked by its full name as listed in cboState.
            form.txtName.Text = "prairie haul"
            form.cboState.Text = "KANSAS"
            WindowTests.AssertShows(SearchShows(form), New Entry With {.DOTNr = "3100003", .Prefix = "MC", .DocketNr = "910003", .LegalName = "PRAIRIE HAUL CO", .DBA = "PRAIRIE HAULERS", .City = "WICHITA", .State = "KS"})

            form.txtName.Text = "BLUE RIDGE & SONS"
            form.cboState.Text = "VIRGINIA"
            WindowTests.AssertShows(SearchShows(form), New Entry With {.DOTNr = "3100006", .Prefix = "MC", .DocketNr = "910006", .LegalName = "BLUE RIDGE & SONS HAULING", .City = "LYNCHBURG", .State = "VA"})
        End Using
    End Sub

    <Fact>
    Sub DbaNameAndState()
        Using form As FrmDotInfo = SearchWindow()
            form.txtName.Text = "RIDGELINE"
            form.cboState.Text = "VIRGINIA"
            ' With radioDBA checked, the name is matched against the DBA: "RIDGELINE" appears only
            ' in RIDGELINE TRANSPORT, not in the legal name.
            form.radioDBA.Checked = True
            WindowTests.AssertShows(SearchShows(form), New Entry With {.DOTNr = "3100004", .Prefix = "MC", .DocketNr = "910004", .LegalName = "BLUE RIDGE CARRIERS INC", .DBA = "RIDGELINE TRANSPORT", .City = "ROANOKE", .State = "VA"})
        End Using
    End Sub

    <Fact>
    Sub UsdotNumber()
        Using form As FrmDotInfo = SearchWindow()
            ' A USDOT search needs only the number; cboState is left untouched.
            form.txtDotNr.Text = "3100002"
            WindowTests.AssertShows(SearchShows(form), LoneStarLines)
        End Using
    End Sub

    <Fact>
    Sub McNumber()
        Using form As FrmDotInfo = SearchWindow()
            form.txtMcNr.Text = "910001"
            WindowTests.AssertShows(SearchShows(form), LoneStar)
        End Using
    End Sub

    <Fact>
    Sub TwoMatchesAreListedForAChoice()
        Using form As FrmDotInfo = SearchWindow()
            form.txtName.Text = "LONE STAR"
            form.cboState.Text = "TEXAS"
            Dim chosen As FrmResults = Nothing
            ' Two matches open FrmSelectEntry. The callback runs while that list is still open: it
            ' checks both rows, selects the second and clicks Select. The nested WhileShowing
            ' catches the FrmResults before the outer call closes the list.
            Dim windows As List(Of Form) = WhileShowing(
                AddressOf form.btnSearch.PerformClick,
                Sub(window)
                    Dim list As ListView = CType(window, FrmSelectEntry).lstEntries
                    Assert.Equal({"3100001", "3100002"}, list.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
                    list.Items(1).Selected = True
                    chosen = WhileShowing(AddressOf CType(window, FrmSelectEntry).btnSelect.PerformClick).OfType(Of FrmResults).Single()
                End Sub)
            ' The outer call must report only the selection list; the results window was handled
            ' inside the callback.
            Assert.IsType(Of FrmSelectEntry)(windows.Single())
            WindowTests.AssertShows(chosen, LoneStarLines)
        End Using
    End Sub

    <Fact>
    Sub ParseReadsEachRowIntoAnEntry()
        Using form As FrmDotInfo = SearchWindow()
            form.txtName.Text = "lone star"
            form.cboState.Text = "TEXAS"
            WhileShowing(AddressOf form.btnSearch.PerformClick)
            ' _Entries is private, so it is read through reflection. The search leaves the parsed
            ' rows there after the selection list closes.
            Dim entries = CType(GetType(FrmDotInfo).GetField("_Entries", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), List(Of Entry))
            Assert.Equal({LoneStar, LoneStarLines}.Select(AddressOf Describe), entries.Select(AddressOf Describe))
            ' A row without a DBA leaves DBA as Nothing rather than empty text.
            Assert.Null(entries(1).DBA)
        End Using
    End Sub

    ''' <summary>
    ''' Joins all eight fields, including rptNr, which AssertShows never checks. This lets entry
    ''' lists be compared by value; a Nothing field joins as empty text.
    ''' </summary>
    Private Shared Function Describe(carrier As Entry) As String
        Return String.Join("|", carrier.DOTNr, carrier.Prefix, carrier.DocketNr, carrier.LegalName, carrier.DBA, carrier.City, carrier.State, carrier.rptNr)
    End Function

    <Fact>
    Sub NoMatch()
        Using form As FrmDotInfo = SearchWindow()
            ' A USDOT number that is absent from the data gives one message box and no results
            ' window.
            form.txtDotNr.Text = "999"
            Assert.Equal("Search did not return any resutls", MessageText(WhileShowing(AddressOf form.btnSearch.PerformClick).Single()))
        End Using
    End Sub

    <Fact>
    Sub SiteUnreachable()
        Using form As FrmDotInfo = SearchWindow()
            ' The site is switched after the form exists, so only the search itself meets the
            ' name-resolution failure.
            UseNoSite()
            form.txtMcNr.Text = "910001"
            Dim box As Form = WhileShowing(AddressOf form.btnSearch.PerformClick).Single()
            Assert.Equal("Network Error", box.Text)
            Assert.StartsWith("?", MessageText(box))
            Assert.Contains("NameResolutionFailure", MessageText(box))
            ' The status label is hidden again once the error box closes.
            Assert.False(form.lblStatus.Visible)
        End Using
    End Sub
End Class
