Imports System.Drawing.Printing

Public Class ReportTests
    Inherits FormsTest

    ' Gives the form the DataGridViewPrinter that its SetupThePrinting makes once the print
    ' dialog is answered, at the margins it sets.
    Private Shared Sub SetUpPrinting(form As Form, grid As DataGridView, document As PrintDocument, center As Boolean, title As String)
        document.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        Dim printer As New emailmanager.DataGridViewPrinter(grid, document, center, True, title, New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        form.GetType().GetField("MyDataGridViewPrinter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, printer)
    End Sub

    ' Prints the document to a preview, as the print preview dialog does, and returns its pages.
    Private Shared Function Pages(document As PrintDocument) As List(Of Bitmap)
        Dim preview As New PreviewPrintController()
        document.PrintController = preview
        document.Print()
        Dim list As New List(Of Bitmap)
        For Each page As PreviewPageInfo In preview.GetPreviewPageInfo()
            list.Add(page.Image)
        Next
        Return list
    End Function

    Private Shared Function IsDark(page As Bitmap, x As Integer, y As Integer) As Boolean
        Dim pixel As Color = page.GetPixel(x, y)
        Return pixel.A > 0 AndAlso pixel.R < 100
    End Function

    ' The topmost line of the page with at least so many dark pixels: 1 finds any ink, a long
    ' run finds the top border of the table.
    Private Shared Function TopOfInk(page As Bitmap, darkPixels As Integer) As Integer
        For y As Integer = 0 To page.Height - 1
            Dim count As Integer = 0
            For x As Integer = 0 To page.Width - 1
                If IsDark(page, x, y) Then
                    count += 1
                End If
            Next
            If count >= darkPixels Then
                Return y
            End If
        Next
        Return -1
    End Function

    Private Shared Function LeftOfInk(page As Bitmap) As Integer
        For x As Integer = 0 To page.Width - 1
            For y As Integer = 0 To page.Height - 1
                If IsDark(page, x, y) Then
                    Return x
                End If
            Next
        Next
        Return -1
    End Function

    ' The title stands above the table on the first page only.
    Private Shared Sub AssertTitleOnFirstPageOnly(pages As List(Of Bitmap))
        Assert.True(TopOfInk(pages(0), 300) - TopOfInk(pages(0), 1) > 20)
        Assert.Equal(TopOfInk(pages(1), 1), TopOfInk(pages(1), 300))
    End Sub

    ' Clicks a print button and answers as the user does: OK to the print dialog, Yes to
    ' centring. Returns whether the preview then shows a page, white on its grey.
    Private Shared Function PreviewShowsAPage(button As Button) As Boolean
        Dim shows As Boolean = False
        Using answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick,
                Sub()
                    Dim dialog As Form = Nothing
                    For Each form As Form In Application.OpenForms
                        If form.Modal Then dialog = form
                    Next
                    If TypeOf dialog Is PrintPreviewDialog Then
                        Dim control As PrintPreviewControl = CType(dialog, PrintPreviewDialog).PrintPreviewControl
                        Dim image As New Bitmap(control.Width, control.Height)
                        control.DrawToBitmap(image, control.ClientRectangle)
                        For x As Integer = 0 To image.Width - 1
                            For y As Integer = 0 To image.Height - 1
                                shows = shows OrElse image.GetPixel(x, y).ToArgb() = Color.White.ToArgb()
                            Next
                        Next
                        dialog.Close()
                    ElseIf dialog IsNot Nothing Then
                        dialog.DialogResult = If(dialog.Text = "Print", DialogResult.OK, DialogResult.Yes)
                    End If
                End Sub
            answer.Start()
            button.PerformClick()
        End Using
        Return shows
    End Function

    Private Shared Sub AddAccounts(count As Integer)
        For i As Integer = 1 To count
            AddAccount("user" & i, "pw", "gmail")
        Next
    End Sub

    <Fact>
    Public Sub MainListReportPrintsAllAccountsOnTwoPagesEachTime()
        AddAccounts(100)
        Dim main As emailmanager.Form1 = Forms.Form1
        main.Show()
        SetUpPrinting(main, main.EmailsDataGridView, main.PrintDocument1, True, "Email manager Report")
        ' Printing from the preview prints the same document again, from its first row.
        For Each printing As Integer In {1, 2}
            Dim printed As List(Of Bitmap) = Pages(main.PrintDocument1)
            Assert.Equal(2, printed.Count)
            AssertTitleOnFirstPageOnly(printed)
        Next

        ' The print button's preview shows the report each time it is opened.
        Assert.True(PreviewShowsAPage(main.Button2))
        Assert.True(PreviewShowsAPage(main.Button2))
    End Sub

    <Fact>
    Public Sub FindReportPrintsTheSearchResults()
        AddAccounts(100)
        Forms.Form1.Show()
        Forms.Form1.Button4.PerformClick()
        Dim find As emailmanager.find = Forms.find
        find.SearchToolStripTextBox.Text = "user"
        find.FillByToolStripButton.PerformClick()
        SetUpPrinting(find, find.EmailsDataGridView, find.PrintDocument1, False, "Email Manager Report")
        Dim printed As List(Of Bitmap) = Pages(find.PrintDocument1)
        Assert.Equal(2, printed.Count)
        AssertTitleOnFirstPageOnly(printed)

        find.SearchToolStripTextBox.Text = "user1"
        find.FillByToolStripButton.PerformClick()
        Assert.Equal(1, Pages(find.PrintDocument1).Count)

        Assert.True(PreviewShowsAPage(find.Button1))
        Assert.True(PreviewShowsAPage(find.Button1))
    End Sub

    <Fact>
    Public Sub CentredTableStartsRightOfTheMarginUnlessItFillsThePage()
        Dim main As emailmanager.Form1 = Forms.Form1
        main.Show()
        SetUpPrinting(main, main.EmailsDataGridView, main.PrintDocument1, False, "Email manager Report")
        Dim atMargin As Integer = LeftOfInk(Pages(main.PrintDocument1)(0))
        SetUpPrinting(main, main.EmailsDataGridView, main.PrintDocument1, True, "Email manager Report")
        Dim centred As Integer = LeftOfInk(Pages(main.PrintDocument1)(0))
        Assert.InRange(atMargin, 40, 42)
        Assert.True(centred > atMargin + 100)

        ' A table wider than the page is scaled down to fit between the margins.
        For Each column As DataGridViewColumn In main.EmailsDataGridView.Columns
            column.Width = 300
        Next
        Assert.InRange(LeftOfInk(Pages(main.PrintDocument1)(0)), 40, 42)
    End Sub
End Class
