Public Class StartTests

    <Fact>
    Public Sub Start_ReadsItsFilesAndTunesTheReceiver()
        Start("ini_freq=07100.000" & vbCrLf & "ini_mode=LSB" & vbCrLf,
              "mem=07,07100.000,LSB,00:00,00:00,forty metres" & vbCrLf,
              "my notes" & vbCrLf)
        UI(Sub(f)
               Assert.Contains("TEST MODE", f.Text)
               Assert.Equal("07100.000", f.txtFrequency.Text)
               Assert.Equal("07.100000", f.txtFrequencyMHz.Text)
               Assert.Equal("40", f.txtBand.Text)
               Assert.Equal("LSB", f.txtTMode.Text)
               Assert.Equal("mem=07,07100.000,LSB,00:00,00:00,forty metres", f.memory(7))
               Assert.Matches("^my notes\r\n\r\n.* Startup:\r\n$", f.txtNotepad.Text)
           End Sub)
        Assert.Equal({"FRQ 07100.000", "MOD LSB"}, Sent())
        StopApp()
    End Sub

End Class
