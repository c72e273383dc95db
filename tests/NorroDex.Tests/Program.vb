Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts NorroDex through its own entry point on a thread of its own, as the program starts, and
''' runs the tests' steps on that thread.
''' </summary>
Friend Module Program

    Private start As Thread
    Private ending As Boolean
    Private form As frmMain
    ''' <summary>
    ''' The program's visible forms as its thread last saw them when it was idle. Mono runs queued
    ''' calls while it is still showing a form, so a form is ready for a test only once it stands
    ''' here; and Application.OpenForms is read on the program's thread alone.
    ''' </summary>
    Private shown As Form() = {}

    ''' <summary>
    ''' The main form as the start made it. The start runs again on the same thread each time Exit
    ''' ends it, as Mono's Windows Forms hands asynchronous events to the first such thread.
    ''' </summary>
    Friend ReadOnly Property Main As frmMain
        Get
            If start Is Nothing Then
                Dim stubs As String = IO.Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory & "../../../../../stubs")
                Environment.SetEnvironmentVariable("PATH", stubs & "/bin:" & Environment.GetEnvironmentVariable("PATH"))
                start = New Thread(Sub()
                                       AddHandler Application.Idle, Sub() shown = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
                                       Do
                                           Global.NorroDex.My.MyApplication.Main(New String() {})
                                       Loop Until ending
                                   End Sub)
                start.SetApartmentState(ApartmentState.STA)
                start.IsBackground = True
                start.Start()
                ' The test host aborts the thread when the tests end. Were it saving My.Settings then,
                ' Mono would leave user.config empty, and every later start would fail to load it.
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                     ending = True
                                                                     Restart()
                                                                     WaitFor(Function() Not start.IsAlive)
                                                                 End Sub
            End If
            If form Is Nothing OrElse form.IsDisposed Then
                WaitFor(Function()
                            form = shown.OfType(Of frmMain)().FirstOrDefault(Function(f) Not f.IsDisposed AndAlso f.NotifyIcon1.Text = "NorroDex")
                            Return form IsNot Nothing
                        End Function)
            End If
            Return form
        End Get
    End Property

    ''' <summary>Ends the running program through the tray's Exit, so that Main starts it anew.</summary>
    Friend Sub Restart()
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            Fire("ExitToolStripMenuItem_Click")
            WaitFor(Function() form.IsDisposed)
        End If
    End Sub

    ''' <summary>
    ''' The program's own settings. Its timers save and reload them on its thread, so tests read and
    ''' set them there too.
    ''' </summary>
    Friend ReadOnly Property Settings As Global.NorroDex.My.MySettings = Global.NorroDex.My.MySettings.Default

    ''' <summary>Runs a step on the form's thread and returns what it gives.</summary>
    Friend Function Ui(Of T)(work As Func(Of T)) As T
        Return CType(Main.Invoke(work), T)
    End Function

    Friend Sub Ui(work As Action)
        Main.Invoke(work)
    End Sub

    ''' <summary>Calls a timer's tick handler as many times as the timer would tick.</summary>
    Friend Sub Tick(handler As String, times As Integer)
        For count = 1 To times
            Fire(handler)
        Next
    End Sub

    ''' <summary>Shows the main form on one of its tabs, as a user sees it.</summary>
    Friend Sub ShowTab(tab As Func(Of DevComponents.DotNetBar.SuperTabItem))
        Ui(Sub()
               Main.Show()
               Main.SuperTabControl1.SelectedTab = tab()
           End Sub)
    End Sub

    ''' <summary>Calls one of a form's own event handlers on the form's thread.</summary>
    Friend Sub Fire(handler As String, Optional e As EventArgs = Nothing, Optional target As Object = Nothing)
        target = If(target, Main)
        Dim method As MethodInfo = target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Ui(Sub() method.Invoke(target, {target, If(e, EventArgs.Empty)}))
    End Sub

    ''' <summary>Calls a handler that shows a dialog and waits for the dialog.</summary>
    Friend Function OpenDialog(Of T As Form)(handler As String) As T
        Dim window As frmMain = Main
        shown = {}
        window.BeginInvoke(Sub() Fire(handler))
        Dim dialog As T = Nothing
        WaitFor(Function()
                    dialog = shown.OfType(Of T)().LastOrDefault(Function(f) f IsNot window)
                    Return dialog IsNot Nothing
                End Function)
        Return dialog
    End Function

    ''' <summary>Clicks a dialog's button and waits until its ShowDialog has returned.</summary>
    Friend Sub CloseDialog(dialog As Form, button As IButtonControl)
        Ui(Sub() button.PerformClick())
        WaitFor(Function() Not Ui(Function() dialog.Modal))
    End Sub

    Friend Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > limit Then Throw New TimeoutException()
            Thread.Sleep(50)
        Loop
    End Sub

End Module
