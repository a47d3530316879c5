''' <summary>
''' Checks that the main window lists the three stored accounts with a count of 3, and that its
''' about button opens the about box showing the assembly's version.
''' </summary>
Public Class MainWindowTests
    Inherits FormsTest

    <Fact>
    Public Sub ListShowsTheStoredAccounts()
        Forms.Form1.Show()
        Assert.Equal({"alice", "bob", "carol"}, Users(Forms.Form1.EmailsDataGridView))
        Assert.Equal("of 3", Forms.Form1.BindingNavigatorCountItem.Text)
    End Sub

    <Fact>
    Public Sub AboutButtonOpensAboutShowingTheVersion()
        Forms.Form1.Show()
        Forms.Form1.Button14.PerformClick()
        Assert.True(Forms.About.Visible)
        Assert.Equal("Version " & GetType(emailmanager.About).Assembly.GetName().Version.ToString(), Forms.About.Label2.Text)
    End Sub
End Class
