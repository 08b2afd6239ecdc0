''' <summary>
''' Shows the program's name, version, author, years and website held by formMain.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProgram.Text = formMain.prog & "  " & formMain.version
        lblAuthor.Text = "© " & formMain.author & " " & formMain.year
        lblWebsite.Text = formMain.website
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
