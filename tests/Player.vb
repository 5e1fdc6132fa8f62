Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the player as the program joins it: its default forms, new on a thread of each test's own, over a
''' fresh copy of the sample config folder in the test home folder; message boxes are answered and their
''' captions kept.
''' </summary>
Friend Module Player
    Friend ReadOnly Home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Friend ReadOnly Config As String = Path.Combine(Home, "ATV-config")
    Friend ReadOnly Captions As New List(Of String)
    Private ReadOnly Sample As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../ATV-config"))
    Private ReadOnly SkypeKey As String = Path.Combine(Home, ".mono/registry/CurrentUser/software/skype/phone")
    Private ReadOnly StandIns As String() = {"Skype", "nsvenc", "rasphone", "i_view32", "xdg-open"}
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Skype installed (its registry key) or not; an optional change to the config files before the start.</summary>
    Sub Run(body As Action(Of StartForm), Optional skype As Boolean = False, Optional answer As DialogResult = DialogResult.OK, Optional setup As Action = Nothing)
        If Directory.Exists(Config) Then Directory.Delete(Config, True)
        For Each file In Directory.GetFiles(Sample, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(Config, file.Substring(Sample.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "i_view32.exe"), Path.Combine(Config, "i_view32.exe"))
        If skype Then Directory.CreateDirectory(SkypeKey) Else If Directory.Exists(SkypeKey) Then Directory.Delete(SkypeKey, True)
        If setup IsNot Nothing Then setup()
        Captions.Clear()
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Dim answering As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler answering.Tick,
                    Sub()
                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                            Captions.Add(box.Text)
                            box.DialogResult = answer
                        Next
                    End Sub
                answering.Start()
                Dim form = ATV_Player3.My.MyProject.Forms.StartForm
                Try
                    form.Show()
                    Application.DoEvents()
                    body(form)
                Catch ex As Exception
                    failure = ex
                Finally
                    answering.Stop()
                    CType(Field(form, "regkey"), Microsoft.Win32.RegistryKey)?.Close()
                    For Each open In Application.OpenForms.Cast(Of Form).ToList
                        open.Dispose()
                    Next
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        For Each name In StandIns
            Do
                Dim standIn = Running(name)
                If standIn Is Nothing Then Exit Do
                standIn.Kill()
                standIn.WaitForExit()
            Loop
        Next
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Raises a control's Click as a user's click does, whatever kind of control it is.</summary>
    Sub Click(control As Control)
        Raise(control, "OnClick")
    End Sub

    Sub Tick(timer As System.Windows.Forms.Timer)
        Raise(timer, "OnTick")
    End Sub

    Sub Press(button As Control, down As Boolean)
        Raise(button, If(down, "OnMouseDown", "OnMouseUp"), New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>Raises an event through the object's own On... method.</summary>
    Sub Raise(target As Object, method As String, Optional args As EventArgs = Nothing)
        args = If(args, EventArgs.Empty)
        target.GetType.GetMethod(method, Hidden, Nothing, {args.GetType}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>A private field of a form.</summary>
    Function Field(form As Object, name As String) As Object
        Return form.GetType.GetField(name, Hidden).GetValue(form)
    End Function

    Sub SetField(form As StartForm, name As String, value As Object)
        GetType(StartForm).GetField(name, Hidden).SetValue(form, value)
    End Sub

    Function CallPrivate(form As StartForm, name As String, ParamArray args As Object()) As Object
        Return GetType(StartForm).GetMethod(name, Hidden).Invoke(form, args)
    End Function

    ''' <summary>Waits until the clock's seconds match, as the player's Mid(TimeOfDay) tests read them.</summary>
    Sub WaitForSecond(matches As Func(Of String, Boolean))
        Do Until matches(Format(TimeOfDay, "ss"))
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The lines that the user32 stand-in writes to standard error while the action runs.</summary>
    Function User32Lines(action As Action) As String()
        Dim log = Path.GetTempFileName
        Using file As New FileStream(log, FileMode.Create)
            Dim saved = dup(2)
            dup2(file.SafeFileHandle.DangerousGetHandle.ToInt32, 2)
            Try
                action()
            Finally
                dup2(saved, 2)
                close(saved)
            End Try
        End Using
        Return IO.File.ReadAllLines(log).Where(Function(l) l.StartsWith("user32")).ToArray
    End Function

    Private Declare Function dup Lib "libc" (fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (fd As Integer, target As Integer) As Integer
    Private Declare Function close Lib "libc" (fd As Integer) As Integer
    Declare Sub keybd_event Lib "user32" (bVk As Byte, bScan As Byte, dwFlags As Integer, dwExtraInfo As Integer)

    ''' <summary>A process of that name; Mono names one that a script started by its full path.</summary>
    Function Running(name As String) As Process
        For Each candidate In Process.GetProcesses
            Try
                If (candidate.ProcessName = name Or candidate.ProcessName.EndsWith("/" & name)) AndAlso Not candidate.HasExited Then Return candidate
            Catch ex As InvalidOperationException
            End Try
        Next
        Return Nothing
    End Function

    ''' <summary>True once no process of that name runs, waiting a moment for one that was just ended.</summary>
    Function Ended(name As String) As Boolean
        For i = 1 To 20
            If Running(name) Is Nothing Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

    Function CommandLine(process As Process) As String
        Return IO.File.ReadAllText("/proc/" & process.Id & "/cmdline").Replace(ChrW(0), " ").Trim
    End Function

    ''' <summary>NETPING.ini naming hosts that can't be reached.</summary>
    Sub Offline()
        IO.File.WriteAllLines(Path.Combine(Config, "NETPING.ini"), {"offline.invalid", "offline.invalid"})
    End Sub
End Module
