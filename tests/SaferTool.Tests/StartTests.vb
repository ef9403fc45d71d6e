''' <summary>
''' Checks the main window as it first appears. cboState holds 110 entries in a fixed order from
''' ALABAMA to YUKON TERRITORY, CANADA. lblAbout is built from the assembly's major, minor and
''' revision numbers. The state box stays disabled until a name is typed; choosing TEXAS then gives
''' the value "TXUS".
''' </summary>
Public Class StartTests
    <Fact>
    Sub MainWindowListsStatesAndVersion()
        Using form As New FrmDotInfo()
            form.Show()
            Assert.Equal(110, form.cboState.Items.Count)
            Assert.Equal("ALABAMA", form.cboState.Items(0).ToString())
            Assert.Equal("TEXAS", form.cboState.Items(50).ToString())
            Assert.Equal("YUKON TERRITORY, CANADA", form.cboState.Items(109).ToString())
            Dim version As Version = GetType(FrmDotInfo).Assembly.GetName().Version
            Assert.Equal(String.Format("V{0}.{1}-{2} (DORVAFEN) - © 2013 MelveVik.com", version.Major, version.Minor, version.Revision), form.lblAbout.Text)

            Assert.False(form.cboState.Enabled)
            form.txtName.Text = "ACME"
            Assert.True(form.cboState.Enabled)
            form.cboState.Text = "TEXAS"
            Assert.Equal("TXUS", form.cboState.SelectedValue)
        End Using
    End Sub
End Class
