Imports System.Threading
Imports System.Text.RegularExpressions
Imports HF150.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program through its own entry point on a thread of its own, in the working folder,
''' and lets a test act on its forms there: the default form instances belong to that thread.
''' </summary>
Public Module App

    Private program As Thread

    ''' <summary>
    ''' Writes the program's files (Nothing deletes one), starts it, answers the TEST MODE dialog
    ''' and waits until the receiver has been set up.
    ''' </summary>
    Public Sub Start(ByVal ini As String, Optional ByVal mem As String = Nothing, Optional ByVal note As String = Nothing)
        StopApp()
        WriteFile("hf150-ini.ini", "ini_log_flag=True" & vbCrLf & ini)
        WriteFile("hf150-mem.ini", mem)
        WriteFile("hf150-note.ini", note)
        WriteFile("hf150-runlog.log", Nothing)
        program = New Thread(Sub() MyApplication.Main(New String() {}))
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Assert.Equal("No COM ports available on system! - TEST MODE ENTERED", Answer())
        WaitFor(Function() MainForm.Cursor Is Cursors.Arrow)
    End Sub

    ''' <summary>
    ''' Closes the main form as a user would, and waits for the program to end.
    ''' </summary>
    Public Sub StopApp()
        If program Is Nothing Then Return
        If program.IsAlive Then Post(Sub() MyProject.Forms.formMain.Close())
        Assert.True(program.Join(30000), "the program did not end")
        program = Nothing
    End Sub

    Public Sub WriteFile(ByVal name As String, ByVal text As String)
        If text Is Nothing Then
            File.Delete(name)
        Else
            File.WriteAllText(name, text)
        End If
    End Sub

    Private ReadOnly Property MainForm As HF150.formMain
        Get
            Return Application.OpenForms.OfType(Of HF150.formMain)().First()
        End Get
    End Property

    ''' <summary>
    ''' Runs f on the program's thread and returns its result.
    ''' </summary>
    Public Function UI(Of T)(ByVal f As Func(Of HF150.formMain, T)) As T
        Return CType(MainForm.Invoke(Function() f(MyProject.Forms.formMain)), T)
    End Function

    Public Sub UI(ByVal a As Action(Of HF150.formMain))
        MainForm.Invoke(Sub() a(MyProject.Forms.formMain))
    End Sub

    ''' <summary>
    ''' Starts a on the program's thread without waiting, for a step that shows a modal dialog or
    ''' runs a scan.
    ''' </summary>
    Public Sub Post(ByVal a As Action)
        MainForm.BeginInvoke(a)
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Date.Now < limit, "timed out")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Waits for the program's modal dialog (Error_Message, Memory_Confirm or a file dialog),
    ''' answers it and returns what it said. A file dialog gets fileName typed in.
    ''' </summary>
    Public Function Answer(Optional ByVal ok As Boolean = True, Optional ByVal fileName As String = Nothing) As String
        Dim dialog As Form = Nothing
        WaitFor(Function()
                    dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                    Return dialog IsNot Nothing
                End Function)
        Return CStr(dialog.Invoke(
            Function()
                Dim said As String = ""
                If TypeOf dialog Is HF150.Error_Message Then
                    said = CType(dialog, HF150.Error_Message).txtError_Message.Text
                ElseIf TypeOf dialog Is HF150.Memory_Confirm Then
                    said = CType(dialog, HF150.Memory_Confirm).txtMsg2.Text
                Else
                    Controls(dialog).OfType(Of ComboBox)().First().Text = fileName
                End If
                Dim button As String = If(ok, "OK|Open", "Cancel")
                Controls(dialog).OfType(Of Button)().First(Function(b) Regex.IsMatch(b.Text.Replace("&", ""), "^(" & button & ")$")).PerformClick()
                Return said
            End Function))
    End Function

    Private Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>
    ''' The commands sent to the receiver since the start, as the run log shows them.
    ''' </summary>
    Public Function Sent() As List(Of String)
        Return Regex.Matches(File.ReadAllText("hf150-runlog.log"), "=> SendSerialData\(([^\r\n]*)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
    End Function

End Module
