''' <summary>
''' Looks up registration records by name, DOT number or MC docket number on a remote query page and
''' shows what comes back. The constructor creates the shared InternetPageIO and fills the state
''' list from a fixed table of codes. Search builds a form-encoded post body from whichever inputs
''' are filled in and posts it. It turns the reply into a flat HTML node list held in _CurNodes and
''' calls Parse, which walks those nodes to build _Entries. Search then opens a picker form when
''' several entries came back, or a results form for one entry, so Parse must run only after
''' _CurNodes is set.
''' </summary>
Public Class FrmDotInfo

#Region "Class level declarations"
    Private Const _BasePage = "http://li-public.fmcsa.dot.gov/LIVIEW/pkg_carrquery.prc_carrlist"
    ''' <summary>
    ''' Placeholders are filled positionally by String.Format: {0} DOT number, {1} prefix, {2}
    ''' docket number, {3} legal name, {4} DBA name, {5} state code. For example, legal name "BLUE
    ''' LINE" in Texas gives
    ''' "n_dotno=&amp;s_prefix=MC&amp;n_docketno=&amp;s_legalname=BLUE+LINE&amp;s_dbaname=&amp;s_state=TXUS&amp;pv_vpath=LIVIEW".
    ''' </summary>
    Private Const _PostData = "n_dotno={0}&s_prefix={1}&n_docketno={2}&s_legalname={3}&s_dbaname={4}&s_state={5}&pv_vpath=LIVIEW"

    ''' <summary>
    ''' Rebuilt by LoadStates; its order is the order the state list shows its items.
    ''' </summary>
    Private StateList As List(Of state)
    ''' <summary>
    ''' Held WithEvents so that IO_Waiting receives the Waiting events of the same instance that
    ''' Search posts through AppMain.InternetPageIO.
    ''' </summary>
    Private WithEvents IO As InternetPageIO

    ''' <summary>
    ''' Replaced with a new list on every Parse, so it only ever holds the rows of the latest
    ''' search.
    ''' </summary>
    Private _Entries As List(Of Entry)

    Private _CurHTMLDoc As MIL.Html.HtmlDocument
    ''' <summary>
    ''' Flat list of the current page's nodes, which Parse walks by index.
    ''' </summary>
    Private _CurNodes As List(Of MIL.Html.HtmlNode)

#End Region

#Region "Primary initialization & load"
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblAbout.Text = String.Format("V{0}.{1}-{2} (DORVAFEN) - © 2013 MelveVik.com", My.Application.Info.Version.Major.ToString, My.Application.Info.Version.Minor.ToString, My.Application.Info.Version.Revision.ToString)

        ' This must come before any search, because Search posts through AppMain.InternetPageIO
        ' rather than through the IO field.
        AppMain.InternetPageIO = New InternetPageIO(5)
        IO = AppMain.InternetPageIO

        InitControls()

    End Sub

    ''' <summary>
    ''' Each item shows the state name as its text and carries the state code as its value, so
    ''' cboState.SelectedValue yields a code such as "TXUS" for TEXAS, which Search posts unchanged.
    ''' </summary>
    Sub InitControls()
        LoadStates()
        Dim tmpItem As Telerik.WinControls.UI.RadListDataItem
        cboState.Items.Clear()
        For Each st In StateList
            tmpItem = New Telerik.WinControls.UI.RadListDataItem(st.StateName, st.StateCode)
            tmpItem.TextWrap = True
            cboState.Items.Add(tmpItem)
        Next
    End Sub

    ''' <summary>
    ''' Codes are a two-letter region code followed by a country suffix: US, MX or CA. The names are
    ''' what the user sees in the list.
    ''' </summary>
    Private Sub LoadStates()

        StateList = New List(Of state)

        StateList.Add(New state With {.StateCode = "ALUS", .StateName = "ALABAMA"})
        StateList.Add(New state With {.StateCode = "AKUS", .StateName = "ALASKA"})
        StateList.Add(New state With {.StateCode = "ASUS", .StateName = "AMERICAN SAMOA"})
        StateList.Add(New state With {.StateCode = "AZUS", .StateName = "ARIZONA"})
        StateList.Add(New state With {.StateCode = "ARUS", .StateName = "ARKANSAS"})
        StateList.Add(New state With {.StateCode = "CAUS", .StateName = "CALIFORNIA"})
        StateList.Add(New state With {.StateCode = "COUS", .StateName = "COLORADO"})
        StateList.Add(New state With {.StateCode = "CTUS", .StateName = "CONNECTICUT"})
        StateList.Add(New state With {.StateCode = "DEUS", .StateName = "DELAWARE"})
        StateList.Add(New state With {.StateCode = "DCUS", .StateName = "DISTRICT OF COLUMBIA"})
        StateList.Add(New state With {.StateCode = "FMUS", .StateName = "FEDERATED STATES OF MICRONESIA"})
        StateList.Add(New state With {.StateCode = "FLUS", .StateName = "FLORIDA"})
        StateList.Add(New state With {.StateCode = "GAUS", .StateName = "GEORGIA"})
        StateList.Add(New state With {.StateCode = "GUUS", .StateName = "GUAM"})
        StateList.Add(New state With {.StateCode = "HIUS", .StateName = "HAWAII"})
        StateList.Add(New state With {.StateCode = "IDUS", .StateName = "IDAHO"})
        StateList.Add(New state With {.StateCode = "ILUS", .StateName = "ILLINOIS"})
        StateList.Add(New state With {.StateCode = "INUS", .StateName = "INDIANA"})
        StateList.Add(New state With {.StateCode = "IAUS", .StateName = "IOWA"})
        StateList.Add(New state With {.StateCode = "KSUS", .StateName = "KANSAS"})
        StateList.Add(New state With {.StateCode = "KYUS", .StateName = "KENTUCKY"})
        StateList.Add(New state With {.StateCode = "LAUS", .StateName = "LOUISIANA"})
        StateList.Add(New state With {.StateCode = "MEUS", .StateName = "MAINE"})
        StateList.Add(New state With {.StateCode = "MHUS", .StateName = "MARSHALL ISLANDS"})
        StateList.Add(New state With {.StateCode = "MDUS", .StateName = "MARYLAND"})
        StateList.Add(New state With {.StateCode = "MAUS", .StateName = "MASSACHUSETTS"})
        StateList.Add(New state With {.StateCode = "MIUS", .StateName = "MICHIGAN"})
        StateList.Add(New state With {.StateCode = "MNUS", .StateName = "MINNESOTA"})
        StateList.Add(New state With {.StateCode = "MSUS", .StateName = "MISSISSIPPI"})
        StateList.Add(New state With {.StateCode = "MOUS", .StateName = "MISSOURI"})
        StateList.Add(New state With {.StateCode = "MTUS", .StateName = "MONTANA"})
        StateList.Add(New state With {.StateCode = "NEUS", .StateName = "NEBRASKA"})
        StateList.Add(New state With {.StateCode = "NVUS", .StateName = "NEVADA"})
        StateList.Add(New state With {.StateCode = "NHUS", .StateName = "NEW HAMPSHIRE"})
        StateList.Add(New state With {.StateCode = "NJUS", .StateName = "NEW JERSEY"})
        StateList.Add(New state With {.StateCode = "NMUS", .StateName = "NEW MEXICO"})
        StateList.Add(New state With {.StateCode = "NYUS", .StateName = "NEW YORK"})
        StateList.Add(New state With {.StateCode = "NCUS", .StateName = "NORTH CAROLINA"})
        StateList.Add(New state With {.StateCode = "NDUS", .StateName = "NORTH DAKOTA"})
        StateList.Add(New state With {.StateCode = "MPUS", .StateName = "NORTHERN MARIANA ISLANDS"})
        StateList.Add(New state With {.StateCode = "OHUS", .StateName = "OHIO"})
        StateList.Add(New state With {.StateCode = "OKUS", .StateName = "OKLAHOMA"})
        StateList.Add(New state With {.StateCode = "ORUS", .StateName = "OREGON"})
        StateList.Add(New state With {.StateCode = "PWUS", .StateName = "PALAU"})
        StateList.Add(New state With {.StateCode = "PAUS", .StateName = "PENNSYLVANIA"})
        StateList.Add(New state With {.StateCode = "PRUS", .StateName = "PUERTO RICO"})
        StateList.Add(New state With {.StateCode = "RIUS", .StateName = "RHODE ISLAND"})
        StateList.Add(New state With {.StateCode = "SCUS", .StateName = "SOUTH CAROLINA"})
        StateList.Add(New state With {.StateCode = "SDUS", .StateName = "SOUTH DAKOTA"})
        StateList.Add(New state With {.StateCode = "TNUS", .StateName = "TENNESSEE"})
        StateList.Add(New state With {.StateCode = "TXUS", .StateName = "TEXAS"})
        StateList.Add(New state With {.StateCode = "UMUS", .StateName = "U.S. MINOR OUTLYING ISLANDS"})
        StateList.Add(New state With {.StateCode = "XXUS", .StateName = "UNKNOWN STATE"})
        StateList.Add(New state With {.StateCode = "AAUS", .StateName = "US ARMED FORCES - AMERICAS"})
        StateList.Add(New state With {.StateCode = "AEUS", .StateName = "US ARMED FORCES - EUROPE"})
        StateList.Add(New state With {.StateCode = "APUS", .StateName = "US ARMED FORCES - PACIFIC"})
        StateList.Add(New state With {.StateCode = "UTUS", .StateName = "UTAH"})
        StateList.Add(New state With {.StateCode = "VTUS", .StateName = "VERMONT"})
        StateList.Add(New state With {.StateCode = "VIUS", .StateName = "VIRGIN ISLANDS"})
        StateList.Add(New state With {.StateCode = "VAUS", .StateName = "VIRGINIA"})
        StateList.Add(New state With {.StateCode = "WAUS", .StateName = "WASHINGTON"})
        StateList.Add(New state With {.StateCode = "WVUS", .StateName = "WEST VIRGINIA"})
        StateList.Add(New state With {.StateCode = "WIUS", .StateName = "WISCONSIN"})
        StateList.Add(New state With {.StateCode = "WYUS", .StateName = "WYOMING"})
        StateList.Add(New state With {.StateCode = "AGMX", .StateName = "AGUASCALIENTES, MEXICO"})
        StateList.Add(New state With {.StateCode = "BAMX", .StateName = "BAJA CALIFORNIA, MEXICO"})
        StateList.Add(New state With {.StateCode = "BCMX", .StateName = "BAJA CALIFORNIA SUR, MEXICO"})
        StateList.Add(New state With {.StateCode = "CAMX", .StateName = "CAMPECHE, MEXICO"})
        StateList.Add(New state With {.StateCode = "CPMX", .StateName = "CHIAPAS, MEXICO"})
        StateList.Add(New state With {.StateCode = "CHMX", .StateName = "CHIHUAHUA, MEXICO"})
        StateList.Add(New state With {.StateCode = "COMX", .StateName = "COAHUILA, MEXICO"})
        StateList.Add(New state With {.StateCode = "CLMX", .StateName = "COLIMA, MEXICO"})
        StateList.Add(New state With {.StateCode = "DFMX", .StateName = "DISTRITO FEDERAL, MEXICO"})
        StateList.Add(New state With {.StateCode = "DUMX", .StateName = "DURANGO, MEXICO"})
        StateList.Add(New state With {.StateCode = "GJMX", .StateName = "GUANAJUATO, MEXICO"})
        StateList.Add(New state With {.StateCode = "GRMX", .StateName = "GUERRERO, MEXICO"})
        StateList.Add(New state With {.StateCode = "HDMX", .StateName = "HIDALGO, MEXICO"})
        StateList.Add(New state With {.StateCode = "JLMX", .StateName = "JALISCO, MEXICO"})
        StateList.Add(New state With {.StateCode = "MXMX", .StateName = "MEXICO, MEXICO"})
        StateList.Add(New state With {.StateCode = "MCMX", .StateName = "MICHOACAN, MEXICO"})
        StateList.Add(New state With {.StateCode = "MRMX", .StateName = "MORELOS, MEXICO"})
        StateList.Add(New state With {.StateCode = "NAMX", .StateName = "NAYARIT, MEXICO"})
        StateList.Add(New state With {.StateCode = "NLMX", .StateName = "NUEVO LEON, MEXICO"})
        StateList.Add(New state With {.StateCode = "OAMX", .StateName = "OAXACA, MEXICO"})
        StateList.Add(New state With {.StateCode = "PUMX", .StateName = "PUEBLA, MEXICO"})
        StateList.Add(New state With {.StateCode = "QUMX", .StateName = "QUERETARO, MEXICO"})
        StateList.Add(New state With {.StateCode = "QRMX", .StateName = "QUINTANA ROO, MEXICO"})
        StateList.Add(New state With {.StateCode = "SLMX", .StateName = "SAN LUIS POTOSI, MEXICO"})
        StateList.Add(New state With {.StateCode = "SIMX", .StateName = "SINALOA, MEXICO"})
        StateList.Add(New state With {.StateCode = "SOMX", .StateName = "SONORA, MEXICO"})
        StateList.Add(New state With {.StateCode = "TAMX", .StateName = "TABASCO, MEXICO"})
        StateList.Add(New state With {.StateCode = "TMMX", .StateName = "TAMAULIPAS, MEXICO"})
        StateList.Add(New state With {.StateCode = "TLMX", .StateName = "TLAXCALA, MEXICO"})
        StateList.Add(New state With {.StateCode = "VEMX", .StateName = "VERACRUZ, MEXICO"})
        StateList.Add(New state With {.StateCode = "YUMX", .StateName = "YUCATAN, MEXICO"})
        StateList.Add(New state With {.StateCode = "ZAMX", .StateName = "ZACATECAS, MEXICO"})
        StateList.Add(New state With {.StateCode = "ABCA", .StateName = "ALBERTA, CANADA"})
        StateList.Add(New state With {.StateCode = "BCCA", .StateName = "BRITISH COLUMBIA, CANADA"})
        StateList.Add(New state With {.StateCode = "CACA", .StateName = "CANADA, CANADA"})
        StateList.Add(New state With {.StateCode = "MBCA", .StateName = "MANITOBA, CANADA"})
        StateList.Add(New state With {.StateCode = "NBCA", .StateName = "NEW BRUNSWICK, CANADA"})
        StateList.Add(New state With {.StateCode = "NLCA", .StateName = "NEWFOUNDLAND, CANADA"})
        StateList.Add(New state With {.StateCode = "NTCA", .StateName = "NORTHWEST TERRITORIES, CANADA"})
        StateList.Add(New state With {.StateCode = "NSCA", .StateName = "NOVA SCOTIA, CANADA"})
        StateList.Add(New state With {.StateCode = "NUCA", .StateName = "NUNAVUT, CANADA"})
        StateList.Add(New state With {.StateCode = "ONCA", .StateName = "ONTARIO, CANADA"})
        StateList.Add(New state With {.StateCode = "PECA", .StateName = "PRINCE EDWARD ISLAND, CANADA"})
        StateList.Add(New state With {.StateCode = "QCCA", .StateName = "PROVINCE OF QUEBEC, CANADA"})
        StateList.Add(New state With {.StateCode = "SKCA", .StateName = "SASKATCHEWAN, CANADA"})
        StateList.Add(New state With {.StateCode = "YTCA", .StateName = "YUKON TERRITORY, CANADA"})

    End Sub

#End Region

#Region "Form methods"

    Private Sub close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgClose.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Shown modeless with this form as owner, so the help window stays above the form while the
    ''' user can keep searching.
    ''' </summary>
    Private Sub imgHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgHelp.Click
        Dim help As New HelpDialog
        help.Show(Me)


    End Sub

    ''' <summary>
    ''' The state list is usable only while a name is typed, because only a name search needs a
    ''' state. Clearing the name disables it, and Search then leaves the state out of DOT and MC
    ''' searches.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        With cboState
            .Enabled = (txtName.Text <> "")
        End With
    End Sub


    Private Sub imgLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgLogo.Click
        ' Process.Start with a web address opens it in the default browser.
        System.Diagnostics.Process.Start("HTTP://www.MelveVik.com")

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Inputs are tried in a fixed order: name, then DOT number, then MC number. The first one
    ''' filled in decides the query and the others are ignored. For example, a name plus a DOT
    ''' number runs a name search only. A name without a state stops with an error on the state
    ''' list, even if a DOT number is also filled in.
    ''' </summary>
    Private Sub Search()
        Dim PostString As String = ""
        ' Clears any state error left from an earlier attempt before the inputs are checked again.
        ErrorProvider1.SetError(cboState, "")

        If txtName.Text <> "" Then
            If cboState.Text <> "" Then
                ' The same name text is posted either as the legal name ({3}) or as the DBA name
                ' ({4}), depending on which radio button is checked. The other slot is left empty.
                If radioLegalName.IsChecked Then
                    'Name, State, MC
                    PostString = String.Format(_PostData, "", "MC", "", Net.WebUtility.UrlEncode(txtName.Text), "", cboState.SelectedValue)
                Else
                    'DBA, State, MC
                    PostString = String.Format(_PostData, "", "MC", "", "", Net.WebUtility.UrlEncode(txtName.Text), cboState.SelectedValue)
                End If
            Else
                ErrorProvider1.SetError(cboState, "State is required for Name search")
                Exit Sub
            End If
        End If
        If PostString = "" AndAlso txtDotNr.Text <> "" Then
            ' The state list is disabled here, as no name is typed, so a selection it kept from an
            ' earlier name is not passed, e.g. DOT 12345 gives
            ' "n_dotno=12345&s_prefix=MC&n_docketno=&s_legalname=&s_dbaname=&s_state=&pv_vpath=LIVIEW".
            PostString = String.Format(_PostData, txtDotNr.Text, "MC", "", "", "", If(cboState.Enabled, cboState.SelectedValue, ""))
        End If
        If PostString = "" AndAlso txtMcNr.Text <> "" Then
            ' Same as the DOT case, except the number goes into the docket slot {2}.
            PostString = String.Format(_PostData, "", "MC", txtMcNr.Text, "", "", If(cboState.Enabled, cboState.SelectedValue, ""))
        End If

        ' No name, DOT number or MC number was entered, so there is nothing to post.
        If PostString = "" Then
            MessageBox.Show("Incomplete information entered, please try again", "Can't search")
            Exit Sub
        End If

        Dim szCurPage As String

        lblStatus.Text = "Searching..."
        lblStatus.Visible = True
        ' GetPostedPage returns the page text directly and blocks this thread. DoEvents lets the
        ' status label paint before the request starts.
        Application.DoEvents()

        Try ' To get the search results

            Dim leURL As New System.Uri(_BasePage)
            szCurPage = AppMain.InternetPageIO.GetPostedPage(leURL, PostString, Nothing, True)

            ' A reply starting with "?" is shown to the user as a network error message and ends
            ' the search without parsing.
            If szCurPage.StartsWith("?") Then
                MessageBox.Show(szCurPage, "Network Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            _CurHTMLDoc = MIL.Html.HtmlDocument.Create(szCurPage, False)
            ' The node list comes from AppMain.GetNodeList. Parse depends on its order, because it
            ' reads values at fixed offsets from header cells.
            _CurNodes = AppMain.GetNodeList(_CurHTMLDoc.Nodes, False)

            ' Parse fills _Entries from _CurNodes. Any exception it raises ends up in the Catch
            ' below, like a failed request.
            Parse()

        Catch ex As Exception
            lblStatus.Text = "Error!"
            MessageBox.Show(ex.Message, "Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ' Finally runs even after the Exit Sub statements in the Try and the Catch, so the
            ' status label is always hidden again. The "Error!" text set in the Catch is therefore
            ' never left visible.
            lblStatus.Text = "Ready"
            lblStatus.Visible = False

        End Try

        ' Reached only when the request and Parse both finished without an exception or the "?"
        ' reply.
        If _Entries.Count = 0 Then
            MessageBox.Show("Search did not return any resutls", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If _Entries.Count > 1 Then
            'Select 1 or do something with the multiple entries found
            Dim SelectEntryForm As New FrmSelectEntry(_Entries)
            ' Each result dialog is modal and is disposed as soon as it closes, so no window
            ' outlives the search that opened it.
            SelectEntryForm.ShowDialog(Me)
            SelectEntryForm.Dispose()

        Else
            'display the Result
            Dim tmpResultsForm As New FrmResults(_Entries(0))
            tmpResultsForm.ShowDialog(Me)
            tmpResultsForm.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Scans the node list once from start to end. Each usdot_number header opens a new Entry, and
    ''' each later header of another kind fills a field of the most recently opened Entry, so the
    ''' fields of one row attach to the DOT number that precedes them. The entry is added even when
    ''' its DOT cell is blank, which keeps one entry per row.
    ''' </summary>
    Private Sub Parse()
        Dim i As Integer = 0
        Dim tmp As String
        Dim CurEntry As Entry = Nothing

        _Entries = New List(Of Entry)

        While i < _CurNodes.Count
            tmp = _CurNodes(i).ToString

            'DOT Number
            If tmp.IndexOf("headers=""usdot_number") >= 0 Then
                ' When the node after a header has text, the index jumps ahead three and that
                ' node's text becomes the value. For example, a header at index 10 reads node 13,
                ' and the closing i += 1 resumes the scan at 14. A blank next node leaves the
                ' index alone and the field unset.
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry = New Entry With {.DOTNr = _CurNodes(i).ToString}
                Else
                    CurEntry = New Entry
                End If
                _Entries.Add(CurEntry)
            End If

            'Prefix
            If tmp.IndexOf("headers=""prefix") >= 0 Then
                ' The same three-node jump is used for every text field below. It relies on the
                ' page keeping this fixed layout after each header cell.
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.Prefix = _CurNodes(i).ToString
                End If
            End If
            'Docket Number
            If tmp.IndexOf("headers=""docket_number") >= 0 Then
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.DocketNr = _CurNodes(i).ToString
                End If
            End If
            'Legal Name 
            If tmp.IndexOf("headers=""legal_name") >= 0 Then
                'Company name should be available
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.LegalName = _CurNodes(i).ToString
                End If
            End If
            'DBA Name
            If tmp.IndexOf("headers=""dba_name") >= 0 Then
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.DBA = _CurNodes(i).ToString
                End If
            End If
            'city
            If tmp.IndexOf("headers=""city") >= 0 Then
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.City = _CurNodes(i).ToString
                End If
            End If
            'State
            If tmp.IndexOf("headers=""state") >= 0 Then
                If Not String.IsNullOrEmpty(_CurNodes(i + 1).ToString.Trim) Then
                    i = i + 3
                    CurEntry.State = _CurNodes(i).ToString
                End If
            End If
            'Report Number
            If tmp.IndexOf("headers=""view_details") >= 0 Then
                'Get the report number relating to view details: 
                'This value is the report number for this current entry
                If String.IsNullOrEmpty(CurEntry.rptNr) Then
                    i = i + 5
                    CurEntry.rptNr = AppMain.GetAttributeValueFromNode(_CurNodes(i), "VALUE")
                End If
            End If

            ' The If blocks above all test tmp, which was read before any jump. A jump only moves
            ' where the scan resumes.
            i += 1 'advance nodes index
        End While

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Search()
    End Sub

    ''' <summary>
    ''' Sends the current node list to AppMain's dump helper, with an optional note that labels the
    ''' output.
    ''' </summary>
    Private Sub DumpCurNodes(Optional PageNotes As String = "")
        AppMain.DumpCurNodes(_CurNodes, PageNotes)
    End Sub

    ''' <summary>
    ''' Waiting messages reuse the about label, replacing the version text set in the constructor.
    ''' </summary>
    Private Sub IO_Waiting(Source As InternetPageIO, e As InternetPageIO.WaitingEventArgs) Handles IO.Waiting
        lblAbout.Text = e.Message

    End Sub

#End Region

#Region "Local Classes"
    Private Class state
        Public Property StateCode As String
        Public Property StateName As String

        ''' <summary>
        ''' Returning the name makes a state object display as its name wherever it is shown as
        ''' text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return StateName
        End Function

    End Class

#End Region


End Class
