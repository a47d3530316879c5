''' <summary>
''' Adds email account rows to the emails table of EmailDataSet. Loading fills the table, locks the
''' entry fields and shows one of two ad pages. Button1 appends a row and unlocks the fields.
''' Button2 saves the rows, calls updatedata on Form1 and locks the fields again. Each button turns
''' itself off and the other on, so adding and saving alternate.
''' </summary>
Public Class add
    Sub disable()
        UserTextBox.Enabled = False
        PasswordTextBox.Enabled = False
        Email_providerComboBox.Enabled = False
    End Sub
    Sub enable()
        UserTextBox.Enabled = True
        PasswordTextBox.Enabled = True
        Email_providerComboBox.Enabled = True
    End Sub


    Private Sub EmailsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)

    End Sub

    Private Sub add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button2.Enabled = False
        Me.EmailsTableAdapter.Fill(Me.EmailDataSet.emails)

        disable()

        Randomize()
        ' Rnd gives a value in [0, 1), so pick is 0 to 9, and each ad page comes up about half the
        ' time.
        Dim pick As Integer = CInt(Int(Rnd() * 10))
        If (pick < 5) Then
            WebBrowser1.Navigate("http://www.adhost.example/ads/bannerad1.html")
        Else
            WebBrowser1.Navigate("http://www.adhost.example/ads/textad1.html")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Validate()
        ' EndEdit moves the pending control edits into the row so that UpdateAll writes them.
        Me.EmailsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.EmailDataSet)
        My.Forms.Form1.updatedata()
        disable()
        Button1.Enabled = True
        Button2.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.EmailsBindingSource.AddNew()
        ' Mono's BindingSource.AddNew leaves the current row where it was; the new row is the last.
        Me.EmailsBindingSource.MoveLast()
        enable()
        Button2.Enabled = True
        Button1.Enabled = False
        UserTextBox.Focus()
    End Sub
End Class
