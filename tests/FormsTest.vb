Imports Mono.Data.Sqlite

' The forms share the default instances of My.Forms and one X display: run the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test gets a fresh copy of email.db with three accounts, and the forms it opened are closed
' after it.
Public MustInherit Class FormsTest
    Implements IDisposable

    Protected Sub New()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy("email.db", IO.Path.Combine(folder, "email.db"))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        AddAccount("alice", "pw1", "gmail")
        AddAccount("bob", "pw2", "yahoo")
        AddAccount("carol", "pw3", "hotmail")
    End Sub

    Friend Shared ReadOnly Property Forms As emailmanager.My.MyProject.MyForms
        Get
            Return emailmanager.My.MyProject.Forms
        End Get
    End Property

    Protected Shared Sub AddAccount(user As String, password As String, provider As String)
        Using connection As New SqliteConnection(emailmanager.My.MySettings.Default.emailConnectionString)
            connection.Open()
            Dim command As New SqliteCommand("INSERT INTO emails (User, Password, Email_provider) VALUES (?, ?, ?)", connection)
            For Each value As String In {user, password, provider}
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    ' The accounts in email.db in ID order, each as "user/password/provider".
    Protected Shared Function StoredAccounts() As List(Of String)
        Dim accounts As New List(Of String)
        Using connection As New SqliteConnection(emailmanager.My.MySettings.Default.emailConnectionString)
            connection.Open()
            Dim reader As SqliteDataReader = New SqliteCommand("SELECT User, Password, Email_provider FROM emails ORDER BY ID", connection).ExecuteReader()
            While reader.Read()
                accounts.Add(reader(0) & "/" & reader(1) & "/" & reader(2))
            End While
        End Using
        Return accounts
    End Function

    ' What the user does in a field: picks the value from a combo box's list, or else types it,
    ' then leaves the field, which validates it and so writes the value to the bound row.
    Protected Shared Sub Enter(field As Control, value As String)
        If TypeOf field Is ComboBox AndAlso CType(field, ComboBox).Items.Contains(value) Then
            CType(field, ComboBox).SelectedItem = value
        Else
            field.Text = value
        End If
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(field, {New ComponentModel.CancelEventArgs()})
    End Sub

    ' The User column of a grid, top to bottom.
    Protected Shared Function Users(grid As DataGridView) As List(Of String)
        Dim list As New List(Of String)
        For Each row As DataGridViewRow In grid.Rows
            list.Add(row.Cells(1).Value)
        Next
        Return list
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim open As New List(Of Form)
        For Each form As Form In Application.OpenForms
            open.Add(form)
        Next
        For Each form As Form In open
            form.Dispose()
        Next
    End Sub
End Class
