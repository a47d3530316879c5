''' <summary>
''' Drives the add, edit, delete and find forms through the app's default form instances by clicking
''' their buttons and menu items, then checks both the accounts stored in email.db and the users
''' shown in the grids. Each test starts from the accounts alice, bob and carol that FormsTest
''' inserts in that order, so they are the only rows and hold the first three IDs. The last test
''' skips the forms and saves a changed data set through the table adapter and TableAdapterManager
''' directly.
''' </summary>
Public Class AccountTests
    Inherits FormsTest

    ' Selects the row of the main list that the user clicks, counting from 1.
    Private Shared Sub SelectRow(number As Integer)
        Forms.Form1.Show()
        ' Setting CurrentCell makes the row current, which the edit and delete forms below open
        ' on.
        Forms.Form1.EmailsDataGridView.CurrentCell = Forms.Form1.EmailsDataGridView.Rows(number - 1).Cells(0)
    End Sub

    <Fact>
    Public Sub AddStoresTheNewAccountAndRefreshesTheList()
        Forms.Form1.Show()
        Forms.Form1.Button12.PerformClick()
        Dim add As emailmanager.add = Forms.add
        add.Button1.PerformClick()
        Enter(add.UserTextBox, "dave")
        Enter(add.PasswordTextBox, "pw4")
        Enter(add.Email_providerComboBox, "gmail")
        add.Button2.PerformClick()

        ' Index 3 is the fourth account by ID, the one just added.
        Assert.Equal("dave/pw4/gmail", StoredAccounts()(3))
        Assert.Equal({"alice", "bob", "carol", "dave"}, Users(Forms.Form1.EmailsDataGridView))
    End Sub

    <Fact>
    Public Sub EditOpensOnTheSelectedRowAndSavesIt()
        SelectRow(2)
        Forms.Form1.Button22.PerformClick()
        Dim edit As emailmanager.edit = Forms.edit
        Assert.Equal("bob", edit.UserTextBox.Text)
        Enter(edit.UserTextBox, "robert")
        Enter(edit.Email_providerComboBox, "gmail")
        ' The saved change shows in the main list at once, and the edit form closes itself.
        edit.Button1.PerformClick()

        Assert.Equal({"alice/pw1/gmail", "robert/pw2/gmail", "carol/pw3/hotmail"}, StoredAccounts())
        Assert.Equal({"alice", "robert", "carol"}, Users(Forms.Form1.EmailsDataGridView))
        Assert.True(edit.IsDisposed)

        ' A provider that is not in the list is typed in.
        SelectRow(1)
        Forms.Form1.Button22.PerformClick()
        ' "aol" is not among the combo box's items, so Enter types it instead of selecting it.
        Enter(Forms.edit.Email_providerComboBox, "aol")
        Forms.edit.Button1.PerformClick()
        Assert.Equal("alice/pw1/aol", StoredAccounts()(0))
    End Sub

    <Fact>
    Public Sub DeleteOpensOnTheSelectedRowAndRemovesIt()
        SelectRow(3)
        Forms.Form1.Button3.PerformClick()
        Dim delete As emailmanager.delete = Forms.delete
        Assert.Equal("carol", delete.UserTextBox.Text)
        delete.Button1.PerformClick()

        Assert.Equal({"alice/pw1/gmail", "bob/pw2/yahoo"}, StoredAccounts())
        Assert.Equal({"alice", "bob"}, Users(Forms.Form1.EmailsDataGridView))
        Assert.True(delete.IsDisposed)
    End Sub

    <Fact>
    Public Sub ContextMenuAndDoubleClickOpenTheirForms()
        SelectRow(2)
        Forms.Form1.AddNewEmailToolStripMenuItem.PerformClick()
        Assert.True(Forms.add.Visible)
        Forms.Form1.EditEmailToolStripMenuItem.PerformClick()
        Assert.Equal("bob", Forms.edit.UserTextBox.Text)
        Forms.Form1.DeleteKeyToolStripMenuItem.PerformClick()
        Assert.Equal("bob", Forms.delete.UserTextBox.Text)
        ' The edit form is closed so that the double-click below opens it afresh on carol.
        Forms.edit.Close()
        SelectRow(3)
        ' OnCellDoubleClick is protected, so it is called by reflection to raise the grid's
        ' double-click; row index 2 is the third row, carol.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Form1.EmailsDataGridView, {New DataGridViewCellEventArgs(0, 2)})
        Assert.Equal("carol", Forms.edit.UserTextBox.Text)
    End Sub

    <Fact>
    Public Sub FindShowsTheAccountsWhoseUserContainsTheText()
        Forms.Form1.Show()
        Forms.Form1.Button4.PerformClick()
        Dim find As emailmanager.find = Forms.find
        ' The search box has room to type in, and leaves the search button uncovered.
        Assert.True(find.SearchToolStripTextBox.Control.Width > 100)
        Assert.True(find.FillByToolStripButton.Bounds.Left >= find.SearchToolStripTextBox.Control.Right)
        find.SearchToolStripTextBox.Text = "o"
        find.FillByToolStripButton.PerformClick()
        ' Of alice, bob and carol, only bob and carol contain "o".
        Assert.Equal({"bob", "carol"}, Users(find.EmailsDataGridView))

        find.SearchToolStripTextBox.Text = "zed"
        find.FillByToolStripButton.PerformClick()
        Assert.Empty(Users(find.EmailsDataGridView))
    End Sub

    <Fact>
    Public Sub FindSavesAndDeletesTheFoundAccount()
        Forms.Form1.Show()
        Forms.Form1.Button4.PerformClick()
        Dim find As emailmanager.find = Forms.find
        find.SearchToolStripTextBox.Text = "carol"
        find.FillByToolStripButton.PerformClick()
        Enter(find.PasswordTextBox, "secret")
        ' Button12 saves the found row and Button22 below deletes it, as the stored accounts
        ' confirm.
        find.Button12.PerformClick()
        Assert.Equal("carol/secret/hotmail", StoredAccounts()(2))

        find.SearchToolStripTextBox.Text = "bob"
        find.FillByToolStripButton.PerformClick()
        find.Button22.PerformClick()
        Assert.Equal({"alice/pw1/gmail", "carol/secret/hotmail"}, StoredAccounts())
        ' The deletion also shows in the main window's list.
        Assert.Equal({"alice", "carol"}, Users(Forms.Form1.EmailsDataGridView))

        ' With nothing found there is no current row, and delete does nothing.
        find.SearchToolStripTextBox.Text = "zed"
        find.FillByToolStripButton.PerformClick()
        find.Button22.PerformClick()
        Assert.Equal({"alice/pw1/gmail", "carol/secret/hotmail"}, StoredAccounts())
    End Sub

    <Fact>
    Public Sub UpdateAllStoresInsertsChangesAndDeletionsTogether()
        Dim data As New emailmanager.emailDataSet()
        Dim adapter As New emailmanager.emailDataSetTableAdapters.emailsTableAdapter()
        Dim manager As New emailmanager.emailDataSetTableAdapters.TableAdapterManager()
        manager.emailsTableAdapter = adapter
        adapter.Fill(data.emails)
        data.emails(0).Password = "changed"
        data.emails(1).Delete()
        ' One change, one deletion and one new row, all still pending in memory.
        Dim added As emailmanager.emailDataSet.emailsRow = data.emails.AddemailsRow("dave", "pw4", "yahoo")

        Assert.Equal(3, manager.UpdateAll(data))
        Assert.Equal({"alice/changed/gmail", "carol/pw3/hotmail", "dave/pw4/yahoo"}, StoredAccounts())
        ' The ID of the new row came back from the database through the insert command.
        Assert.Equal(4, added.ID)
        ' Every saved row was accepted, so nothing is left pending.
        Assert.False(data.HasChanges())
    End Sub
End Class
