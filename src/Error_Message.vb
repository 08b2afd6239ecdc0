''' <summary>
''' Shows the message that the caller put in txtError_Message; OK closes it.
''' </summary>
Public Class Error_Message

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
