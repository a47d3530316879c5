' Lets the user search, edit, delete and print rows of the emails table shown in a grid. Load
' fills the dataset's emails table and shows one of two web pages chosen at random, and the search
' button refills the table through the adapter's FillBy query. Saving and deleting both finish
' pending edits before UpdateAll writes them, and Button12 and Button22 then call
' Form1.updatedata. Printing needs SetupThePrinting to create the grid printer first, and the
' PrintPage handler then calls it once per page.
Imports System.Drawing.Printing

Public Class find
    ''' <summary>
    ''' Set only by SetupThePrinting after the print dialog returns OK. PrintPage uses it without a
    ''' null check, so it must exist before any page is drawn.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub EmailsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate commits the focused control's value and EndEdit commits the current row, so
        ' UpdateAll then writes every pending change.
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

    End Sub
    Private Sub find_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.EmailsTableAdapter.Fill(Me.EmailDataSet.emails)
        ' Mono scales the search box but not its place on the tool strip; widen the place to match,
        ' or the box covers the search button.
        SearchToolStripTextBox.Width = SearchToolStripTextBox.Control.Width
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so pick is 0 to 9. For example,
        ' 0.73 gives 7, which opens the first page; 0 to 4 open the second, so each page gets half
        ' the outcomes.
        Dim pick As Integer = Int(Rnd() * 10)
        If (pick >= 5) Then
            Me.WebBrowser1.Navigate("http://www.adpanel.example/ads/textad1.html")

        Else
            Me.WebBrowser1.Navigate("http://www.adpanel.example/ads/bannerad1.html")
        End If

    End Sub

    Private Sub FillByToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillByToolStripButton.Click
        Try
            ' FillBy reloads the emails rows from a query given the search text. Any exception,
            ' such as a failed connection, is shown in a message box instead of ending the
            ' program.
            Me.EmailsTableAdapter.FillBy(Me.EmailDataSet.emails, SearchToolStripTextBox.Text)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

        ' Runs only after the save, so Form1 acts on data already written.
        Form1.updatedata()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click

        ' RemoveCurrent only marks the row deleted in the dataset, so UpdateAll must follow to
        ' send the delete. With no current row, RemoveCurrent would throw, so nothing is removed.
        If Me.EmailsBindingSource.Current IsNot Nothing Then Me.EmailsBindingSource.RemoveCurrent()
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

        Form1.updatedata()
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the next page and returns True while rows remain. HasMorePages stays False
        ' otherwise, which ends the print job.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then

            e.HasMorePages = True
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The preview opens only if the user confirmed a printer; cancelling leaves no grid
        ' printer to draw with.
        If SetupThePrinting() Then
            Using MyPrintPreviewDialog As PrintPreviewDialog = New PrintPreviewDialog()
                ' Mono's preview leaves its print controller on the document, and the next preview
                ' would print into that one and stay blank; clearing it gives each preview its own.
                PrintDocument1.PrintController = Nothing
                MyPrintPreviewDialog.Document = PrintDocument1
                MyPrintPreviewDialog.ShowDialog()
            End Using
        End If
    End Sub
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        ' Page ranges, selection and print-to-file are all turned off, so the dialog offers only
        ' the printer and its settings.
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        PrintDocument1.DocumentName = "Email Report"
        PrintDocument1.PrinterSettings = MyPrintDialog.PrinterSettings
        ' The chosen printer's page settings are copied before the margins are set, so the
        ' 40-hundredths-of-an-inch margins apply to that printer's page.
        PrintDocument1.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' The answer changes only the third constructor argument, True for Yes and False for No.
        ' Every other argument is the same in both branches.
        If MessageBox.Show("Do you want the report to be centered on the page", "Center on Page", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            MyDataGridViewPrinter = New DataGridViewPrinter(EmailsDataGridView, PrintDocument1, True, True, "Email Manager Report", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Else
            MyDataGridViewPrinter = New DataGridViewPrinter(EmailsDataGridView, PrintDocument1, False, True, "Email Manager Report", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        End If
        Return True
    End Function

End Class
