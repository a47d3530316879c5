''' <summary>
''' Loads the emails table into a bound form, moves to the record chosen by Form1.nav and shows one
''' of two ad pages at random. Button1 saves edits through the table adapter manager, has Form1
''' refresh, then closes.
''' </summary>
Public Class edit

    Private Sub EmailsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

    End Sub
    Private Sub edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.EmailsTableAdapter.Fill(Me.EmailDataSet.emails)
        Dim i As Double
        ' Moves nav-1 times, so nav 3 opens the third record; nav 0 stays on the first.
        For i = 0 To Form1.nav - 2
            Me.EmailsBindingSource.MoveNext()
        Next
        Randomize()
        Dim pick As Integer
        ' Rnd returns values from 0 up to but not including 1, so pick ranges over 0 to 9 and each
        ' ad page shows about half the time.
        pick = Int(Rnd() * 10)
        If pick < 5 Then
            Me.WebBrowser1.Navigate("http://www.adserver.example/ads/bannerad1.html")
        Else
            Me.WebBrowser1.Navigate("http://www.adserver.example/ads/textad1.html")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Validate()
        ' EndEdit pushes pending control edits into the dataset so UpdateAll saves them.
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)
        Form1.updatedata()
        Me.Close()
    End Sub

End Class
