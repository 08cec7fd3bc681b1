' Helpers for the tests: the program's forms and settings as the program joins them, its start, and
' answers to the windows it opens, given from a timer on the UI thread while the program waits on them.
Imports System.Reflection
Imports System.Threading

Module UI
    ''' <summary>Answers still waiting for a window; a test that fails before its window opens leaves them to its end.</summary>
    Friend ReadOnly Waiting As New List(Of System.Windows.Forms.Timer)
    Friend ReadOnly UpdatesFolder As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/updates/bin/FyadThisURL"))

    Friend ReadOnly Property Forms As Global.FyadThisURL.My.MyProject.MyForms
        Get
            Return Global.FyadThisURL.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Settings As Global.FyadThisURL.My.MySettings
        Get
            Return Global.FyadThisURL.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Starts the program as its Sub Main does, hands the main window to answer, and returns when the program has closed.</summary>
    Friend Sub Start(ByVal answer As Action(Of frmMain))
        UI.Answer(Sub(f) answer(DirectCast(f, frmMain)))
        Global.FyadThisURL.My.MyProject.Application.Run(New String() {})
    End Sub

    ''' <summary>Hands each window that opens from now on to the next answer, in order.</summary>
    Friend Sub Answer(ByVal ParamArray answers() As Action(Of Form))
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        Waiting.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim opened As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso Not seen.Contains(f))
                                   If opened Is Nothing Then Return
                                   timer.Dispose()
                                   ' The next answer waits on a timer of its own, which still runs while this answer waits in a dialog.
                                   If answers.Length > 1 Then Answer(answers.Skip(1).ToArray())
                                   answers(0)(opened)
                                   If opened.Modal Then FailIfStillOpen(opened)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>A dialog that its answer should have closed fails the test instead of waiting for ever.</summary>
    Private Sub FailIfStillOpen(ByVal dialog As Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 5000}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   If dialog.Visible Then Throw New TimeoutException(dialog.Text & " is still open.")
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Runs the UI thread until the condition holds or ten seconds have passed.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ''' <summary>Runs the action with every web request sent through a proxy where nothing answers.</summary>
    Friend Sub Unreachable(ByVal action As Action)
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            action()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    Friend Const WM_ACTIVATE As Integer = &H6

    ''' <summary>Delivers a window message to the control as the message loop would.</summary>
    Friend Sub Send(ByVal target As Control, ByVal msg As Integer, ByVal wParam As Integer)
        Dim m As Message = Message.Create(target.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {m})
    End Sub

    ''' <summary>Types Esc into the form's focused control, so the form sees it only through KeyPreview.</summary>
    Friend Sub PressEsc(ByVal form As Form)
        Const WM_CHAR As Integer = &H102
        Send(If(form.ActiveControl, form), WM_CHAR, 27)
    End Sub
End Module

''' <summary>
''' Each test starts from the same settings, without the update check unless it asks for one, lets a
''' failure inside an answer end the test instead of showing an error window, and closes what it left open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Settings.CheckForUpdates = False
        Settings.TopMost = False
        Settings.CopyDomain = True
        Settings.CloseWithEsc = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Waiting.ForEach(Sub(t) t.Dispose())
        Waiting.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Forms.frmAbout = Nothing
        Forms.frmOptions = Nothing
        Forms.frmUpdateApp = Nothing
        Forms.frmMain = Nothing
    End Sub
End Class
