Imports System.Diagnostics
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the module's stand-in (stubs/module.py) for one test, with its own command line, and
''' gives a proxy that talks to it as the programs do.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Private ReadOnly Process As Process

    Public Sub New(ParamArray args() As String)
        Dim folder As String = AppContext.BaseDirectory
        While Not File.Exists(Path.Combine(folder, "stubs", "module.py"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim start As New ProcessStartInfo("python3", """" & Path.Combine(folder, "stubs", "module.py") & """ " & String.Join(" ", args))
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        Process = Process.Start(start)
        If Process.StandardOutput.ReadLine() Is Nothing Then Throw New InvalidOperationException("The stand-in did not start: are its ports taken?")
    End Sub

    ''' <summary>A proxy of the programs' own kind, pointed at the stand-in.</summary>
    Public Function Module371x() As TransducerAutoRefresh.MSXE371x_WebReference.MSXE371x
        Dim proxy As New TransducerAutoRefresh.MSXE371x_WebReference.MSXE371x()
        proxy.Url = "http://127.0.0.1:5555"
        Return proxy
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Kill()
        Process.WaitForExit()
        Process.Dispose()
    End Sub
End Class

''' <summary>
''' Shows a program's form, finds its controls by name, runs the message loop and records (and
''' closes) the message boxes it opens.
''' </summary>
Public NotInheritable Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As Form
    Public ReadOnly Messages As New List(Of String)
    Private WhileMessageShows As Action
    Private WithEvents Watcher As New Timer With {.Interval = 20}

    Public Sub New(form As Form)
        Me.Form = form
        form.Show()
        Watcher.Start()
        WaitFor(Function() True)
    End Sub

    Public Function Control(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The texts a combo box lists, joined by commas.</summary>
    Public Function Items(name As String) As String
        Dim box = Control(Of ComboBox)(name)
        Return String.Join(",", box.Items.Cast(Of Object)().Select(Function(i) box.GetItemText(i)))
    End Function

    Public Function Text(name As String) As String
        Return Control(Of Control)(name).Text
    End Function

    ''' <summary>A member the controls do not show, such as a timer or a socket, by its name.</summary>
    Public Function Member(Of T)(name As String) As T
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim field = Form.GetType().GetField(name, flags)
        Return CType(If(field IsNot Nothing, field.GetValue(Form), Form.GetType().GetProperty(name, flags).GetValue(Form)), T)
    End Function

    ''' <summary>
    ''' Watches the named timer from now on: the result tells whether it still ran while a message
    ''' box showed. It is stopped there, so that a flood of boxes can't hang the test.
    ''' </summary>
    Public Function RanBehindMessages(timerName As String) As Func(Of Boolean)
        Dim timer = Member(Of Timer)(timerName)
        Dim ran As Boolean = False
        WhileMessageShows = Sub()
                                ran = ran OrElse timer.Enabled
                                timer.Stop()
                            End Sub
        Return Function() ran
    End Function

    Public Sub Click(name As String)
        Control(Of Button)(name).PerformClick()
    End Sub

    ''' <summary>Types the stand-in's address, then presses the button that connects or starts.</summary>
    Public Function AtStandIn(button As String) As FormDriver
        EnterAddress("127.0.0.1")
        Click(button)
        Return Me
    End Function

    Public Sub EnterAddress(address As String)
        Dim parts() As String = address.Split("."c)
        For i As Integer = 0 To 3
            Control(Of TextBox)("TB_IPAddress_" & i).Text = parts(i)
        Next
    End Sub

    ''' <summary>
    ''' Runs the message loop, as the program does, until the condition holds; False after the
    ''' time is out.
    ''' </summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Dim context As New ApplicationContext()
        Using check As New Timer With {.Interval = 10}
            ' Not stopped at the first exit: a message box shown meanwhile may take the exit for its own loop.
            AddHandler check.Tick, Sub()
                                       If condition() OrElse DateTime.Now > until Then context.ExitThread()
                                   End Sub
            check.Start()
            Application.Run(context)
        End Using
        Return condition()
    End Function

    Private Sub Watcher_Tick(sender As Object, e As EventArgs) Handles Watcher.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If field IsNot Nothing AndAlso box.Visible Then
                Messages.Add(CStr(field.GetValue(box)))
                WhileMessageShows?.Invoke()
                box.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        WaitFor(Function() True)
        Watcher.Dispose()
        Form.Dispose()
    End Sub
End Class
