''' <summary>
''' Checks each window on its own, without a site. FrmDotInfo's input checks run before any search.
''' FrmDotInfo opens the help dialog. FrmSelectEntry, given a list directly, opens the chosen
''' entry's results. AssertShows is the shared check, which SearchTests also uses, that a results
''' window matches an entry.
''' </summary>
Public Class WindowTests
    <Fact>
    Sub SearchChecksItsInput()
        Using form As New FrmDotInfo()
            form.Show()
            Dim boxes As List(Of Form) = WhileShowing(AddressOf form.btnSearch.PerformClick)
            ' With every field empty, Search opens one message box and nothing else.
            Assert.Equal("Incomplete information entered, please try again", MessageText(boxes.Single()))

            form.txtName.Text = "ACME"
            ' A name without a state opens no box. Instead the ErrorProvider marks cboState, and
            ' the status stays "Ready".
            Assert.Empty(WhileShowing(AddressOf form.btnSearch.PerformClick))
            Assert.Equal("State is required for Name search", form.ErrorProvider1.GetError(form.cboState))
            Assert.Equal("Ready", form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Sub HelpOpensHelpDialog()
        Using form As New FrmDotInfo()
            form.Show()
            ' imgHelp has no PerformClick, so Click raises the event through OnClick. The dialog
            ' does not block, so it is found in OpenForms and closed by hand.
            Click(form.imgHelp)
            Dim help As HelpDialog = Application.OpenForms.OfType(Of HelpDialog).Single()
            Assert.True(help.Visible)
            help.Close()
        End Using
    End Sub

    <Fact>
    Sub ChosenEntryOpensItsResults()
        Dim entries As New List(Of Entry) From {
            New Entry With {.DOTNr = "1001", .Prefix = "MC", .DocketNr = "501", .LegalName = "FIRST CO", .City = "AUSTIN", .State = "TX"},
            New Entry With {.DOTNr = "1002", .Prefix = "MC", .DocketNr = "502", .LegalName = "SECOND CO", .DBA = "SECOND", .City = "DALLAS", .State = "TX"}}
        Using form As New FrmSelectEntry(entries)
            form.Show()
            Assert.Equal({"1001", "1002"}, form.lstEntries.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
            ' SubItems(3) holds the DBA column.
            Assert.Equal("SECOND", form.lstEntries.Items(1).SubItems(3).Text)
            form.lstEntries.Items(1).Selected = True
            AssertShows(WhileShowing(AddressOf form.btnSelect.PerformClick).OfType(Of FrmResults).Single(), entries(1))
        End Using
    End Sub

    ''' <summary>FrmResults shows the carrier's USDOT number, docket, name, "city, state" and DBA.</summary>
    Friend Shared Sub AssertShows(results As FrmResults, carrier As Entry)
        ' The docket joins prefix and number with no space, e.g. "MC" and "910001" give
        ' "MC910001". A Nothing DBA is expected as an empty label.
        Assert.Equal(carrier.DOTNr, results.lblDotNr.Text)
        Assert.Equal(carrier.Prefix & carrier.DocketNr, results.lblDocket.Text)
        Assert.Equal(carrier.LegalName, results.txtName.Text)
        Assert.Equal(carrier.City & ", " & carrier.State, results.lblLocation.Text)
        Assert.Equal(If(carrier.DBA, ""), results.lblDBA.Text)
    End Sub
End Class
