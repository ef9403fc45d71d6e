''' <summary>
''' Lists the carriers of a result page with several matches; the chosen one opens in FrmResults.
''' </summary>
Public Class FrmSelectEntry

    Private _Entries As List(Of Entry)

    Public Sub New(ByVal Entries As List(Of Entry))
        InitializeComponent()
        Me._Entries = Entries

        For Each Entry As Entry In Entries
            Me.lstEntries.Items.Add(New ListViewItem(New String() {Entry.DOTNr, String.Format("{0}{1}", Entry.Prefix, Entry.DocketNr), Entry.LegalName, Entry.DBA, Entry.City, Entry.State}))
        Next

    End Sub

    Private Sub ShowSelectedEntry()
        If Me.lstEntries.SelectedIndices.Count = 0 Then Exit Sub
        Dim tmpResultsForm As New FrmResults(Me._Entries(Me.lstEntries.SelectedIndices(0)))
        tmpResultsForm.ShowDialog(Me)
        tmpResultsForm.Dispose()
    End Sub

    Private Sub lstEntries_DoubleClick(sender As Object, e As EventArgs) Handles lstEntries.DoubleClick
        ShowSelectedEntry()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        ShowSelectedEntry()
    End Sub

    Private Sub imgClose_Click(sender As Object, e As EventArgs) Handles imgClose.Click
        Me.Close()
    End Sub

End Class
