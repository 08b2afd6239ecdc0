''' <summary>
''' Runs one program and works its notepad: a double click adds the local clock, frequency and mode
''' at the end and puts the caret after it, and Top moves the caret to the start. Clear empties the
''' notepad, and Restore puts the cleared text back ahead of the newer text. The size label follows
''' the text's length.
''' </summary>
Public Class NotepadTests
    Inherits ProgramTest

    <Fact>
    Public Sub Notepad_StampClearRestoreTopBottomAndSize()
        Start(Ini7100, Nothing, "my notes")
        UI(Sub(f)
               Raise(f.txtNotepad, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               Assert.EndsWith(vbCrLf & f.txtClock.Text & " 07100.000 LSB: ", f.txtNotepad.Text)
               Assert.Equal(f.txtNotepad.TextLength, f.txtNotepad.SelectionStart)
               f.butNotepadTop.PerformClick()
               Assert.Equal(0, f.txtNotepad.SelectionStart)
               Dim before As String = f.txtNotepad.Text
               f.butNotepadClear.PerformClick()
               Assert.Equal("Current size = 0Bytes", f.lblNotepadSize.Text)
               f.txtNotepad.Text = "new"
               f.butNotePadRestore.PerformClick()
               Assert.Equal(before & vbCrLf & "new", f.txtNotepad.Text)
               f.txtNotepad.Text = New String("x"c, 2048)
               Assert.Equal("Current size = 2 KB", f.lblNotepadSize.Text)
           End Sub)
    End Sub

End Class
