Namespace emailDataSetTableAdapters

    '''<summary>
    '''Reads and saves the rows of table emails in the SQLite database named by the setting emailConnectionString.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class emailsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built on first use by Adapter with the insert, update and delete commands; its
        ''' SelectCommand is replaced on every fill.
        ''' </summary>
        Private _adapter As Global.Mono.Data.Sqlite.SqliteDataAdapter

        ''' <summary>
        ''' Made on first use and then shared by every command of this adapter, and opened by
        ''' TableAdapterManager.UpdateAll to run its transaction.
        ''' </summary>
        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
            MyBase.New
            ' With this True each fill empties the table first, so a fill replaces the rows
            ' instead of adding to them.
            Me.ClearBeforeFill = true
        End Sub

        Public Property ClearBeforeFill() As Boolean

        Friend ReadOnly Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' The connection string is read from the settings only when the connection is
                    ' first made.
                    Me._connection = New Global.Mono.Data.Sqlite.SqliteConnection(Global.emailmanager.My.MySettings.Default.emailConnectionString)
                End If
                Return Me._connection
            End Get
        End Property

        Private ReadOnly Property Adapter() As Global.Mono.Data.Sqlite.SqliteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.Mono.Data.Sqlite.SqliteDataAdapter()
                    ' The second statement returns the new row's ID, and FirstReturnedRecord
                    ' writes it back into the added DataRow, so after three rows the next insert
                    ' gets ID 4. Source columns are listed in the order of the question marks,
                    ' which bind by position.
                    Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO emails (User, Password, Email_provider) VALUES (?, ?, ?); SELECT ID FROM emails WHERE ID = last_insert_rowid()", "User", "Password", "Email_provider")
                    Me._adapter.InsertCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.FirstReturnedRecord
                    Me._adapter.UpdateCommand = Me.NewCommand("UPDATE emails SET User = ?, Password = ?, Email_provider = ? WHERE ID = ?", "User", "Password", "Email_provider", "ID")
                    Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM emails WHERE ID = ?", "ID")
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' Parameters get no value here: during Update the data adapter fills each one from its
        ''' SourceColumn in the row being saved.
        ''' </summary>
        Private Function NewCommand(ByVal commandText As String, ByVal ParamArray sourceColumns() As String) As Global.Mono.Data.Sqlite.SqliteCommand
            Dim command As Global.Mono.Data.Sqlite.SqliteCommand = New Global.Mono.Data.Sqlite.SqliteCommand(commandText, Me.Connection)
            For Each sourceColumn As String In sourceColumns
                Dim parameter As Global.Mono.Data.Sqlite.SqliteParameter = New Global.Mono.Data.Sqlite.SqliteParameter()
                parameter.SourceColumn = sourceColumn
                ' The key is taken from the row's original values, which a deleted row still has,
                ' so updates and deletes find the row as it was loaded.
                If (sourceColumn = "ID") Then
                    parameter.SourceVersion = Global.System.Data.DataRowVersion.Original
                End If
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function

        Private Function FillWhere(ByVal dataTable As emailDataSet.emailsDataTable, ByVal condition As String, ByVal ParamArray values() As Object) As Integer
            ' The condition is joined into the SQL text, while the values go in as positional
            ' parameters. Ordering by ID keeps the rows in the order they were stored.
            Me.Adapter.SelectCommand = Me.NewCommand("SELECT ID, User, Password, Email_provider FROM emails" & condition & " ORDER BY ID")
            For Each value As Object In values
                Me.Adapter.SelectCommand.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = value})
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Overridable Function Fill(ByVal dataTable As emailDataSet.emailsDataTable) As Integer
            Return Me.FillWhere(dataTable, "")
        End Function

        Public Overridable Function FillBy(ByVal dataTable As emailDataSet.emailsDataTable, ByVal search As String) As Integer
            ' Matches users that contain the search text anywhere: for "o" the pattern becomes
            ' '%o%', which matches bob and carol but not alice.
            Return Me.FillWhere(dataTable, " WHERE User LIKE '%' || ? || '%'", search)
        End Function

        Public Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The adapter runs the insert, update or delete command that each row's state calls
            ' for.
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class

    '''<summary>
    '''Saves the changes of an emailDataSet through its table adapters in one transaction.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property emailsTableAdapter() As emailsTableAdapter

        Public Property BackupDataSetBeforeUpdate() As Boolean

        '''<summary>
        '''Saves the added, changed and deleted rows of dataSet in the order that UpdateOrder names, and returns how many rows were saved.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As emailDataSet) As Integer
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim inserts As Global.System.Data.DataViewRowState = Global.System.Data.DataViewRowState.Added
            Dim updates As Global.System.Data.DataViewRowState = Global.System.Data.DataViewRowState.ModifiedCurrent
            ' Deletions come last in both orders.
            Dim states() As Global.System.Data.DataViewRowState = {inserts, updates, Global.System.Data.DataViewRowState.Deleted}
            If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                states = {updates, inserts, Global.System.Data.DataViewRowState.Deleted}
            End If
            Dim backup As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                ' The copy is taken before any row is saved, because Update marks rows as saved
                ' one at a time and a failure partway would leave the data set out of step with
                ' the rolled-back database.
                backup = dataSet.Copy
            End If
            Dim result As Integer = 0
            Dim connection As Global.Mono.Data.Sqlite.SqliteConnection = Me.emailsTableAdapter.Connection
            ' The adapter's commands use this same connection, so they run while it is open and
            ' are committed or rolled back together.
            connection.Open
            Dim transaction As Global.Mono.Data.Sqlite.SqliteTransaction = connection.BeginTransaction
            Try
                For Each state As Global.System.Data.DataViewRowState In states
                    ' Only the rows in this one state, such as ModifiedCurrent for changed rows.
                    Dim rows() As Global.System.Data.DataRow = dataSet.emails.Select(Nothing, Nothing, state)
                    If (rows.Length > 0) Then
                        result = (result + Me.emailsTableAdapter.Update(rows))
                    End If
                Next
                transaction.Commit
            Catch
                transaction.Rollback
                If (Not (backup) Is Nothing) Then
                    dataSet.Clear
                    dataSet.Merge(backup)
                End If
                ' The original exception goes on to the caller after the rollback and restore.
                Throw
            Finally
                connection.Close
            End Try
            ' The sum of rows saved across the three states: for example 1 added, 1 changed and 1
            ' deleted gives 3.
            Return result
        End Function

        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption

            InsertUpdateDelete = 0

            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
