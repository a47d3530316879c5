' A Windows Forms main window that lists email records from a dataset table in a grid bound
' through a binding source. Other forms (add, edit, delete, find, about) open by being made
' visible. Before opening edit or delete, the handlers copy the navigator's current position text
' into the public nav field and commit pending edits. Printing first runs SetupThePrinting, which
' configures PrintDocument1 and builds a DataGridViewPrinter, then shows a preview whose PrintPage
' handler draws page by page. Timers resize the grid to the window and switch the embedded browser
' between two pages.
Imports System.Drawing.Printing

Public Class Form1
    Public nav As Double
    ''' <summary>
    ''' Built only by SetupThePrinting, and PrintPage dereferences it. Button2_Click previews only
    ''' when setup returns True, so the printer exists before any page is drawn.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter

    ''' <summary>
    ''' Declared without a modifier, so it is Public. It refills the emails table from the database
    ''' through the table adapter.
    ''' </summary>
    Sub updatedata()
        EmailsTableAdapter.Fill(EmailDataSet.emails)
       
    End Sub
    ''' <summary>
    ''' Validate and EndEdit push the pending cell edit into the dataset first. Without them,
    ''' UpdateAll would not see the row still being edited.
    ''' </summary>
    Private Sub  EmailsBindingNavigatorSaveItem_Click( sender As Object,  e As EventArgs)
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

    End Sub


    Private Sub Form1_Load( sender As Object,  e As EventArgs) Handles MyBase.Load
        Me.EmailsTableAdapter.Fill(Me.EmailDataSet.emails)
        updatedata()

    End Sub

    Private Sub Timer1_Tick( sender As Object,  e As EventArgs) Handles Timer1.Tick
        ' Runs on every tick and keeps the grid 100 pixels smaller than the form in each
        ' direction; an 800x600 form gives a 700x500 grid.
        Me.EmailsDataGridView.Width = Me.Width - 100
        Me.EmailsDataGridView.Height = Me.Height - 100

    End Sub

    Private Sub Button12_Click( sender As Object,  e As EventArgs) Handles Button12.Click
        add.Visible = True
    End Sub

    Private Sub AddNewEmailToolStripMenuItem_Click( sender As Object,  e As EventArgs) Handles AddNewEmailToolStripMenuItem.Click
        add.Visible = True
    End Sub

    Private Sub EmailsDataGridView_CellDoubleClick( sender As Object,  e As DataGridViewCellEventArgs) Handles EmailsDataGridView.CellDoubleClick
        nav = 0
        ' The position text converts implicitly to Double, so non-numeric text throws
        ' InvalidCastException. The navigator shows positions from 1, so the first row gives nav =
        ' 1.
        nav = Me.BindingNavigatorPositionItem.Text
        ' Commits any pending cell edit to the current row before the edit form is shown.
        Me.EmailsBindingSource.EndEdit()
        edit.Visible = True
    End Sub

    Private Sub Button22_Click( sender As Object,  e As EventArgs) Handles Button22.Click
        nav = 0
        nav = Me.BindingNavigatorPositionItem.Text
        Me.EmailsBindingSource.EndEdit()
        edit.Visible = True
    End Sub

    Private Sub EditEmailToolStripMenuItem_Click( sender As Object,  e As EventArgs) Handles EditEmailToolStripMenuItem.Click
        nav = 0
        nav = Me.BindingNavigatorPositionItem.Text
        Me.EmailsBindingSource.EndEdit()
        edit.Visible = True
    End Sub

    Private Sub DeleteKeyToolStripMenuItem_Click( sender As Object,  e As EventArgs) Handles DeleteKeyToolStripMenuItem.Click
        nav = 0
        nav = Me.BindingNavigatorPositionItem.Text
        Me.EmailsBindingSource.EndEdit()
        delete.Visible = True


    End Sub

    Private Sub Button3_Click( sender As Object,  e As EventArgs) Handles Button3.Click
        nav = 0
        nav = Me.BindingNavigatorPositionItem.Text
        Me.EmailsBindingSource.EndEdit()
        delete.Visible = True
    End Sub

    Private Sub Button4_Click( sender As Object,  e As EventArgs) Handles Button4.Click
        find.Visible = True
    End Sub

    Private Sub PrintDocument1_PrintPage( sender As Object,  e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Call the DrawDataGridView function
        Dim bMorePagesToPrint As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        ' DrawDataGridView returns whether rows remain. Setting HasMorePages makes the document
        ' raise PrintPage again for the next page; leaving it False ends the job.
        If bMorePagesToPrint = True Then
            e.HasMorePages = True
        End If
    End Sub

    Private Sub Button2_Click( sender As Object,  e As EventArgs) Handles Button2.Click
        If SetupThePrinting() Then
            Using prev As New PrintPreviewDialog()
                ' Mono's preview leaves its print controller on the document, and the next preview
                ' would print into that one and stay blank; clearing it gives each preview its own.
                PrintDocument1.PrintController = Nothing
                prev.Document = PrintDocument1
                ' ShowDialog blocks until the preview closes, and Using then disposes the dialog.
                prev.ShowDialog()
            End Using

        End If
    End Sub

    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        ' Only whole-document printing is offered; current page, selection and page ranges are
        ' turned off.
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        ' On cancel no printer object is built and no preview is shown.
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        PrintDocument1.DocumentName = "Email Report"
        PrintDocument1.PrinterSettings = MyPrintDialog.PrinterSettings
        PrintDocument1.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on every side, replacing the
        ' chosen printer's defaults.
        PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' The answer changes only the third constructor argument: True for Yes, False for No.
        If MessageBox.Show("Do you want the report to be centered on the page", "Center on Page", MessageBoxButtons.YesNo, _
                                            MessageBoxIcon.Question) = DialogResult.Yes Then
            MyDataGridViewPrinter = New DataGridViewPrinter(EmailsDataGridView, PrintDocument1, True, True, "Email manager Report", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Else
            MyDataGridViewPrinter = New DataGridViewPrinter(EmailsDataGridView, PrintDocument1, False, True, "Email manager Report", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        End If

        Return True
    End Function

    Private Sub Button14_Click( sender As Object,  e As EventArgs) Handles Button14.Click
        About.Visible = True
    End Sub

    Private Sub LoginToolStripMenuItem_Click( sender As Object,  e As EventArgs)
        nav = 0
        nav = Me.BindingNavigatorPositionItem.Text
        Me.EmailsBindingSource.EndEdit()
        edit.Visible = True
    End Sub

    Private Sub Timer2_Tick( sender As Object,  e As EventArgs) Handles Timer2.Tick
        ' Rnd returns a value in [0, 1). Times 10 and truncated by Int, it gives 0 to 9, so pick <
        ' 5 holds about half the time; for example, 0.47 gives 4 and the first page.
        Randomize()
        Dim pick As Integer = CInt(Int(Rnd() * 10))

        If pick < 5 Then
            WebBrowser1.Navigate("http://www.adbanners.example/ads/bannerad1.html")
        Else
            WebBrowser1.Navigate("http://www.adbanners.example/ads/textad1.html")
        End If

    End Sub
End Class
