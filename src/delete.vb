''' <summary>
''' Loads the emails table, moves to the row numbered by Form1.nav and shows one of two ad pages
''' picked at random. Button1 removes that row, saves the data set to the database, calls
''' Form1.updatedata and closes the form.
''' </summary>
Public Class delete

    Private Sub EmailsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
    
        Me.EmailsBindingSource.EndEdit()
        
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

    End Sub

    Private Sub delete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.EmailsTableAdapter.Fill(Me.EmailDataSet.emails)
        Dim i As Double
        ' Moves nav minus one times, so nav counts rows from 1: nav 3 lands on the third row.
        ' Zero or one leaves the first row current.
        For i = 0 To Form1.nav - 2
            Me.EmailsBindingSource.MoveNext()
        Next
    
        Randomize()
        ' Int(10 * Rnd()) yields 0 to 9, so 5 to 9 picks the text ad and 0 to 4 the banner, even
        ' odds.
        Dim pick As Integer = CInt(Int((10) * Rnd()))
        If pick >= 5 Then
            Me.WebBrowser1.Navigate("http://www.adhost.example/ads/textad1.html")
        Else
            Me.WebBrowser1.Navigate("http://www.adhost.example/ads/bannerad1.html")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        
        ' On an empty table there is no current row, so nothing is removed, but the save and close
        ' still run.
        If Me.EmailsBindingSource.Current IsNot Nothing Then Me.EmailsBindingSource.RemoveCurrent()
        ' Validate and EndEdit commit pending edits so UpdateAll sends them along with the
        ' removal.
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)
        ' Called only after the save has finished.
        Form1.updatedata()
        Me.Close()
    End Sub
End Class
