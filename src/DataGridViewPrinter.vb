Imports System.Drawing.Printing

' Prints the visible columns and the rows of a DataGridView as a table, one page for each call
' of DrawDataGridView from a PrintPage handler.
Public Class DataGridViewPrinter
    Private TheDataGridView As DataGridView
    Private ThePrintDocument As PrintDocument
    Private IsCenterOnPage As Boolean
    Private IsWithTitle As Boolean
    Private TheTitleText As String
    Private TheTitleFont As Font
    Private TheTitleColor As Color
    Private IsWithPaging As Boolean
    ' The row that the next page starts with, and the number of the last page drawn.
    Private CurrentRow As Integer
    Private PageNumber As Integer

    Public Sub New(ByVal aDataGridView As DataGridView, ByVal aPrintDocument As PrintDocument, ByVal CenterOnPage As Boolean, ByVal WithTitle As Boolean, ByVal aTitleText As String, ByVal aTitleFont As Font, ByVal aTitleColor As Color, ByVal WithPaging As Boolean)
        TheDataGridView = aDataGridView
        ThePrintDocument = aPrintDocument
        IsCenterOnPage = CenterOnPage
        IsWithTitle = WithTitle
        TheTitleText = aTitleText
        TheTitleFont = aTitleFont
        TheTitleColor = aTitleColor
        IsWithPaging = WithPaging
    End Sub

    ' Draws the next page; returns True while rows remain for another page. After the last page
    ' it starts again from the first row, so the same document can be printed again.
    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        ' The page's size from its paper, as Mono's PageSettings.Bounds leaves out the margins.
        Dim settings As PageSettings = ThePrintDocument.DefaultPageSettings
        Dim paper As New SizeF(settings.PaperSize.Width, settings.PaperSize.Height)
        If settings.Landscape Then
            paper = New SizeF(paper.Height, paper.Width)
        End If
        Dim left As Single = settings.Margins.Left
        Dim top As Single = settings.Margins.Top
        Dim pageWidth As Single = paper.Width - settings.Margins.Left - settings.Margins.Right
        Dim bottom As Single = paper.Height - settings.Margins.Bottom
        Dim font As Font = TheDataGridView.Font
        Dim rowHeight As Single = font.GetHeight(g) + 6
        Dim cellFormat As New StringFormat(StringFormatFlags.NoWrap)
        cellFormat.LineAlignment = StringAlignment.Center
        cellFormat.Trimming = StringTrimming.EllipsisCharacter

        Dim columns As New List(Of DataGridViewColumn)
        Dim tableWidth As Single = 0
        For Each column As DataGridViewColumn In TheDataGridView.Columns
            If column.Visible Then
                columns.Add(column)
                tableWidth += column.Width
            End If
        Next
        Dim scale As Single = Math.Min(1, pageWidth / tableWidth)
        If IsCenterOnPage Then
            left += (pageWidth - tableWidth * scale) / 2
        End If

        PageNumber += 1
        If IsWithPaging Then
            bottom -= rowHeight
            g.DrawString("Page " & PageNumber, font, Brushes.Black, settings.Margins.Left + pageWidth / 2, bottom + 3, New StringFormat() With {.Alignment = StringAlignment.Center})
        End If
        If IsWithTitle AndAlso PageNumber = 1 Then
            Dim titleSize As SizeF = g.MeasureString(TheTitleText, TheTitleFont)
            Dim titleLeft As Single = left
            If IsCenterOnPage Then
                titleLeft = settings.Margins.Left + (pageWidth - titleSize.Width) / 2
            End If
            Using titleBrush As New SolidBrush(TheTitleColor)
                g.DrawString(TheTitleText, TheTitleFont, titleBrush, titleLeft, top)
            End Using
            top += titleSize.Height + rowHeight / 2
        End If

        ' The headers, then as many rows as fit above the bottom of the page.
        Dim y As Single = top
        DrawRow(g, columns, Nothing, left, y, scale, rowHeight, font, cellFormat)
        y += rowHeight
        Do While CurrentRow < TheDataGridView.Rows.Count AndAlso y + rowHeight <= bottom
            If Not TheDataGridView.Rows(CurrentRow).IsNewRow Then
                DrawRow(g, columns, TheDataGridView.Rows(CurrentRow), left, y, scale, rowHeight, font, cellFormat)
                y += rowHeight
            End If
            CurrentRow += 1
        Loop

        If CurrentRow < TheDataGridView.Rows.Count Then
            Return True
        End If
        CurrentRow = 0
        PageNumber = 0
        Return False
    End Function

    ' Draws one line of the table: the headers when row is Nothing, else the row's cells.
    Private Sub DrawRow(ByVal g As Graphics, ByVal columns As List(Of DataGridViewColumn), ByVal row As DataGridViewRow, ByVal x As Single, ByVal y As Single, ByVal scale As Single, ByVal rowHeight As Single, ByVal font As Font, ByVal cellFormat As StringFormat)
        For Each column As DataGridViewColumn In columns
            Dim cell As New RectangleF(x, y, column.Width * scale, rowHeight)
            Dim text As String
            If row Is Nothing Then
                g.FillRectangle(Brushes.LightGray, cell)
                text = column.HeaderText
            Else
                text = Convert.ToString(row.Cells(column.Index).FormattedValue)
            End If
            g.DrawRectangle(Pens.Black, cell.X, cell.Y, cell.Width, cell.Height)
            g.DrawString(text, font, Brushes.Black, New RectangleF(cell.X + 2, cell.Y, cell.Width - 4, cell.Height), cellFormat)
            x += cell.Width
        Next
    End Sub
End Class
