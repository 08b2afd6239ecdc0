Imports HF150.My

Public Class ListTests
    Inherits ProgramTest

    ''' <summary>
    ''' A list file's first line holds "#HF150#". Each later row is frequency, mode, time 1, time 2
    ''' and comment, separated by commas.
    ''' </summary>
    Private Const Tuning As String = "! #HF150# my list" & vbCrLf & "05975.000,AMW,19:00,20:00,news" & vbCrLf & "09410.000,AMN,00:00,00:00,bbc" & vbCrLf

    Private Sub Open(ByVal menu As Func(Of HF150.formMain, ToolStripMenuItem), ByVal name As String, ByVal text As String)
        ' The folder is created first so that a name under "lists" can be written.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(name)))
        WriteFile(name, text)
        ' Post, because the menu item opens a modal file dialog. Answer then types the full path
        ' and presses Open.
        Post(Sub(f) menu(f).PerformClick())
        Answer(fileName:=Path.GetFullPath(name))
    End Sub

    <Fact>
    Public Sub UserFileTune_ListsTheFile_AndSelectingAnEntryTunesIt()
        Start(Ini7100)
        ' A file in another folder than the working one is read from there.
        Open(Function(f) f.UserFileTuneToolStripMenuItem, Path.Combine("lists", "tune-away.txt"), Tuning)
        UI(Sub(f)
               Dim rows As ListBox = MyProject.Forms.UserTuningList.ListBox_UserTuning
               ' The list shows each row's fields separated by two spaces, in file order.
               Assert.Equal({"05975.000  AMW  19:00  20:00  news", "09410.000  AMN  00:00  00:00  bbc"}, rows.Items.Cast(Of String)())
               ' Selecting row 1 tunes that row and stores the index in user_list_last_index.
               rows.SelectedIndex = 1
               Assert.Equal(1, f.user_list_last_index)
           End Sub)
        Assert.Equal({"FRQ 09410.000", "MOD AMN"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub UserFile_WithoutTheHeader_IsRefused()
        Start(Ini7100)
        ' A file with no header row is refused. The error names the full path, and the list stays
        ' empty.
        Open(Function(f) f.UserFileTuneToolStripMenuItem, "bad.txt", "05975.000,AMW,19:00,20:00,news" & vbCrLf)
        Assert.Equal("File " & Path.GetFullPath("bad.txt") & " is not a valid file.  Missing #HF150# header!", Answer())
        UI(Sub(f) Assert.Equal(0, MyProject.Forms.UserTuningList.ListBox_UserTuning.Items.Count))
    End Sub

    <Fact>
    Public Sub TimedTune_ListsByTime1_TunesTheLatestThatHasCome_AfterAShorterFile()
        ' If the minute is 23:59, the test sleeps past it, so that "now" falls before the 23:59
        ' row and only the "now" row counts as the latest that has come.
        If Date.UtcNow.ToString("HH:mm") = "23:59" Then Threading.Thread.Sleep(61000)
        Dim now As String = Date.UtcNow.ToString("HH:mm")
        ' A system culture with a twelve-hour clock, AM/PM first, must not move the time read.
        Dim twelve As Globalization.CultureInfo = CType(Globalization.CultureInfo.InvariantCulture.Clone(), Globalization.CultureInfo)
        ' With the pattern "tt h:mm:ss", AM/PM comes first in the long time.
        twelve.DateTimeFormat.LongTimePattern = "tt h:mm:ss"
        Start(Ini7100, culture:=twelve)
        ' A one-row file is read and its window closed first. The longer second file must then
        ' fill the list without leaving anything from the first.
        Open(Function(f) f.UserTimedTuneToolStripMenuItem, "one.txt", "! #HF150#" & vbCrLf & "09410.000,AMN,23:59,23:59,late" & vbCrLf)
        UI(Sub(f) MyProject.Forms.UserTimedList.Close())
        Open(Function(f) f.UserTimedTuneToolStripMenuItem, Path.Combine("lists", "timed-away.txt"), "! #HF150# timed" & vbCrLf &
             "09410.000,AMN,23:59,23:59,late" & vbCrLf & "05975.000,AMW," & now & ",23:58,now" & vbCrLf & "06000.000,USB,00:00,00:00,early" & vbCrLf)
        WaitFor(Function() UI(Function(f) MyProject.Forms.UserTimedList.txtUser_Timed_Tuning.Text.Contains("==>>")), 10)
        ' The rows are sorted by time 1 (00:00, now, 23:59), and "==>>" marks the row that was
        ' tuned.
        Assert.Equal("06000.000  USB  00:00  00:00  early" & vbCrLf &
                     "05975.000  AMW  " & now & "  23:58  ==>>now" & vbCrLf &
                     "09410.000  AMN  23:59  23:59  late" & vbCrLf, UI(Function(f) MyProject.Forms.UserTimedList.txtUser_Timed_Tuning.Text))
        ' The AMW row is sent as MOD AM, as the AM Wide button sends it.
        Assert.Equal({"FRQ 05975.000", "MOD AM"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub Print_EachListWindowSendsAPageToThePrinter()
        ' A new file in the PDF folder under the user profile is taken as the sign that a page was
        ' printed.
        Dim pdf As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Start(Ini7100)
        Open(Function(f) f.UserFileTuneToolStripMenuItem, "tune.txt", Tuning)
        Open(Function(f) f.UserTimedTuneToolStripMenuItem, "timed.txt", Tuning)
        For Each print As Func(Of ToolStripMenuItem) In {Function() MyProject.Forms.UserTuningList.PrintFormToolStripMenuItem,
                                                        Function() MyProject.Forms.UserTimedList.PrintToolStripMenuItem}
            ' since is taken again before each click, so each window must write a file of its own
            ' that is newer.
            Dim since As Date = Date.Now
            Post(Sub(f) print().PerformClick())
            WaitFor(Function() Directory.Exists(pdf) AndAlso Directory.GetFiles(pdf).Any(Function(p) File.GetLastWriteTime(p) > since), 60)
        Next
    End Sub

End Class
