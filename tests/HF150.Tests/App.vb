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
    ' Made on the program's thread before it starts, so what is invoked on it runs there.
    Private marshal As Control

    Public Const Ini7100 As String = "ini_freq=07100.000" & vbCrLf & "ini_mode=LSB" & vbCrLf
    Public Const Mem78 As String = "mem=07,07100.000,LSB,00:00,00:00,forty metres" & vbCrLf & "mem=08,05975.000,AMW,19:00,20:00,news" & vbCrLf

    ''' <summary>
    ''' Writes the program's files (Nothing deletes one; an ini of Nothing keeps them all), starts
    ''' it, answers its dialogs up to TEST MODE and waits until the receiver has been set up.
    ''' Returns what the dialogs before TEST MODE said. A culture given is the program's system
    ''' culture.
    ''' </summary>
    Public Function Start(ByVal ini As String, Optional ByVal mem As String = Nothing, Optional ByVal note As String = Nothing, Optional ByVal culture As Globalization.CultureInfo = Nothing) As List(Of String)
        StopApp()
        If ini IsNot Nothing Then
            WriteFile("hf150-ini.ini", "ini_log_flag=True" & vbCrLf & ini)
            WriteFile("hf150-mem.ini", mem)
            WriteFile("hf150-note.ini", note)
        End If
        WriteFile("hf150-runlog.log", Nothing)
        marshal = Nothing
        program = New Thread(Sub()
                                 Dim here As New Control()
                                 here.CreateControl()
                                 marshal = here
                                 If culture IsNot Nothing Then Thread.CurrentThread.CurrentCulture = culture
                                 MyApplication.Main(New String() {})
                             End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        WaitFor(Function() marshal IsNot Nothing)
        Dim said As New List(Of String)
        Do
            said.Add(Answer())
        Loop Until said.Last() = "No COM ports available on system! - TEST MODE ENTERED"
        WaitFor(Function() Log().Contains("<= InitialiseReceiver()"))
        UI(Function(f) f.cur_freq)
        said.RemoveAt(said.Count - 1)
        Return said
    End Function

    ''' <summary>
    ''' Closes the main form as a user would, and waits for the program to end.
    ''' </summary>
    Public Sub StopApp()
        If program Is Nothing Then Return
        If program.IsAlive Then Post(Sub(f) f.Close())
        ' Mono's message loop sometimes runs on after the main form has closed, with several
        ' programs started one after another in this process: such a thread is ended here.
        If Not program.Join(10000) Then program.Abort()
        program.Join(10000)
        program = Nothing
    End Sub

    Public Sub WriteFile(ByVal name As String, ByVal text As String)
        If text Is Nothing Then
            File.Delete(name)
        Else
            File.WriteAllText(name, text)
        End If
    End Sub

    ''' <summary>
    ''' Runs f on the program's thread and returns its result.
    ''' </summary>
    Public Function UI(Of T)(ByVal f As Func(Of HF150.formMain, T)) As T
        Return CType(marshal.Invoke(Function() f(MyProject.Forms.formMain)), T)
    End Function

    Public Sub UI(ByVal a As Action(Of HF150.formMain))
        marshal.Invoke(Sub() a(MyProject.Forms.formMain))
    End Sub

    ''' <summary>
    ''' Starts a on the program's thread without waiting, for a step that shows a modal dialog or
    ''' runs a scan.
    ''' </summary>
    Public Sub Post(ByVal a As Action(Of HF150.formMain))
        marshal.BeginInvoke(Sub() a(MyProject.Forms.formMain))
    End Sub

    ''' <summary>
    ''' Raises a control's event as the user's key or mouse would, through its On method.
    ''' </summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Date.Now < limit, "timed out")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Waits for the program's modal dialog, answers it (OK or Cancel) and returns what its text
    ''' boxes and labels said. A file dialog gets fileName typed in and Open.
    ''' </summary>
    Public Function Answer(Optional ByVal ok As Boolean = True, Optional ByVal fileName As String = Nothing) As String
        Dim dialog As Form = Nothing
        WaitFor(Function()
                    dialog = CType(marshal.Invoke(Function() System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Concat({MyProject.Forms.Error_Message, MyProject.Forms.Memory_Confirm, MyProject.Forms.AboutBox}).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)), Form)
                    Return dialog IsNot Nothing
                End Function)
        Dim said As String = CStr(marshal.Invoke(
            Function()
                Dim text As String = Texts(dialog)
                If fileName IsNot Nothing Then
                    Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.Text = "*.txt").Text = fileName
                End If
                Dim button As String = If(ok, "OK|Open", "Cancel")
                Controls(dialog).OfType(Of Button)().First(Function(b) Regex.IsMatch(b.Text.Replace("&", ""), "^(" & button & ")$")).PerformClick()
                Return text
            End Function))
        ' Closed, or shown again at once with another message.
        WaitFor(Function() Not (dialog.Visible OrElse dialog.Modal) OrElse Texts(dialog) <> said)
        Return said
    End Function

    Private Function Texts(ByVal dialog As Form) As String
        Return String.Join(vbLf, Controls(dialog).Where(Function(c) TypeOf c Is TextBox Or TypeOf c Is Label).Select(Function(c) c.Text))
    End Function

    Private Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>
    ''' The commands sent to the receiver since the start, as the run log shows them.
    ''' </summary>
    Public Function Sent() As List(Of String)
        Return Regex.Matches(Log(), "=> SendSerialData\(([^\r\n]*)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ''' <summary>
    ''' Read on the program's thread, so never while the program writes it.
    ''' </summary>
    Private Function Log() As String
        Return CStr(marshal.Invoke(Function() If(File.Exists("hf150-runlog.log"), File.ReadAllText("hf150-runlog.log"), "")))
    End Function

End Module

''' <summary>
''' Each test's program is closed when the test ends.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StopApp()
    End Sub

End Class
