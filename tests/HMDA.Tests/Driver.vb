Imports System.Reflection

''' <summary>
''' Uses the program as a user does: starts it (frmMain, as the start command does) or shows one of
''' its windows, then takes the steps in turn from the message loop. A step runs only when the loop
''' is idle, the windows on screen are the ones of the loop's previous idle turn and no dialog's
''' loop is still ending, so it never meets a window that is still being made; a step returns False
''' while what it needs isn't there yet, and is tried again at the next turn. Message boxes are
''' answered the same way, one turn after they show: with answer(text), or (where that is None or
''' there is no answer) OK, or No to a question. After the last step the windows still open are
''' closed, the newest first, one a turn, and so is the program. A run that takes over a minute is
''' ended the same way and fails.
''' </summary>
Public Class Driver

    Private Shared ReadOnly BoxType As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
    Private Shared ReadOnly BoxText As FieldInfo = BoxType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>The program's default form instances (frmMain, frmFrontPage, ...).</summary>
    Friend Shared ReadOnly Property Forms As Global.HMDA.My.MyProject.MyForms
        Get
            Return Global.HMDA.My.MyProject.Forms
        End Get
    End Property

    Shared Sub New()
        ' This machine's user has unticked "Update new rate spread on start"; a test of that
        ' start-up ticks it itself.
        Global.HMDA.My.MySettings.Default.UpdateRateSpread = False
        ' Mono aborts the threads of the tests' domain as the runner unloads it; its timer thread,
        ' aborted while it sorts the timers the last web request changed, throws, and the runner
        ' then hangs in its exit. A second lets the timer thread settle first.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Starts the program as the start command does (with the registry key Windows has, or
    ''' without it when trustKey is False) and takes the steps; returns the texts of the message boxes shown.
    ''' </summary>
    Public Shared Function Start(ByVal steps As Func(Of Boolean)(), Optional ByVal answer As Func(Of String, DialogResult) = Nothing, Optional ByVal trustKey As Boolean = True) As List(Of String)
        Const key = "Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing"
        If trustKey Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey(key).SetValue("State", 146432)
        Else
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(key, False)
        End If
        Dim main = Forms.frmMain
        ' The loop runs without a main form: Mono ends the loop of a main form by a quit message
        ' sent to the window as it goes, which may be lost or left behind for the next loop.
        Dim context As New ApplicationContext()
        Return Run(Sub(pulse)
                       pulse.BeginInvoke(New MethodInvoker(AddressOf main.Show))
                       Application.Run(context)
                   End Sub, main, context, steps, answer)
    End Function

    ''' <summary>Shows form as its menu does (modal) and takes the steps; returns the texts of the message boxes.</summary>
    Public Shared Function Show(ByVal form As Form, ByVal steps As Func(Of Boolean)(), Optional ByVal answer As Func(Of String, DialogResult) = Nothing) As List(Of String)
        Return Run(Sub(pulse) form.ShowDialog(), form, Nothing, steps, answer)
    End Function

    Private Shared Function Run(ByVal show As Action(Of Control), ByVal first As Form, ByVal context As ApplicationContext, ByVal steps As Func(Of Boolean)(), ByVal answer As Func(Of String, DialogResult)) As List(Of String)
        Dim texts As New List(Of String)
        Dim onScreen As New HashSet(Of Form)
        Dim index = 0, busy = False, ending = False, timedOut = False, closed = False
        Dim failure As Exception = Nothing
        Dim stuck As String = ""
        Dim ender As Form = Nothing
        Dim began = Date.UtcNow
        ' Its ticks keep the loop turning, so that it goes idle again: each posts a message, as
        ' Mono's loop of a dialog checks whether the dialog has closed only after a message.
        Dim turn As New Timer With {.Interval = 50}
        Dim pulse As New Control()
        Dim handle = pulse.Handle
        Dim idle As EventHandler =
            Sub()
                If busy Then Return
                If closed Then
                    ' The program's loop ends with its window (a dialog's ends by itself): by a
                    ' quit sent to a window of this thread that stays.
                    closed = False
                    turn.Stop()
                    If context IsNot Nothing Then
                        ender = New Form()
                        handle = ender.Handle
                        context.MainForm = ender
                        context.ExitThread()
                    End If
                    Return
                End If
                If turn.Enabled = False Then Return
                busy = True
                Try
                    Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not f.IsDisposed).ToArray()
                    If Not ending AndAlso (Date.UtcNow - began).TotalSeconds > 60 Then
                        timedOut = True
                        ending = True
                        Dim inner0 = InnermostDialog()
                        stuck = String.Join(", ", open.Select(Function(f) f.Name)) & "; innermost loop: " & If(inner0 Is Nothing, "the program's", inner0.Name)
                    End If
                    ' A window that came or went since the last turn: wait a turn.
                    Dim changed = Not onScreen.SetEquals(open)
                    onScreen = New HashSet(Of Form)(open)
                    If changed Then Return
                    ' The innermost loop is the program's own or that of a dialog still open, not one
                    ' that ends at the next message.
                    Dim inner = InnermostDialog()
                    If inner IsNot Nothing AndAlso Not (inner.Visible AndAlso Not CBool(Closing.GetValue(inner))) AndAlso Not timedOut Then Return
                    Dim boxes = open.Where(Function(f) f.GetType() Is BoxType).ToArray()
                    For Each box In boxes.Where(Function(f) f.DialogResult = DialogResult.None)
                        Dim text = CStr(BoxText.GetValue(box))
                        texts.Add(text)
                        If answer IsNot Nothing Then
                            box.DialogResult = answer(text)
                        End If
                        If box.DialogResult = DialogResult.None Then
                            ' OK, or No to a question (such as saving a record as the program closes).
                            Dim buttons = box.Controls.OfType(Of Button)().Select(Function(b) b.Text.Replace("&", "")).ToArray()
                            box.DialogResult = If(buttons.Contains("OK"), DialogResult.OK, If(buttons.Contains("No"), DialogResult.No, DialogResult.Cancel))
                        End If
                    Next
                    If boxes.Length > 0 Then Return
                    If ending OrElse index = steps.Length Then
                        ending = True
                        ' The newest window first; the modal ones end their loops.
                        Dim last = If(open.LastOrDefault(Function(f) f IsNot first), first)
                        If last.Modal Then last.DialogResult = DialogResult.Cancel Else last.Close()
                    ElseIf steps(index)() Then
                        index += 1
                    End If
                Catch ex As Exception
                    failure = If(failure, ex)
                    ending = True
                Finally
                    busy = False
                End Try
            End Sub
        AddHandler turn.Tick, Sub() pulse.BeginInvoke(New MethodInvoker(Sub()
                                                                       End Sub))
        AddHandler first.FormClosed, Sub() closed = True
        ' What the program or a step throws in the loop ends the run and fails the test.
        Dim thrown As Threading.ThreadExceptionEventHandler =
            Sub(sender, e)
                failure = If(failure, e.Exception)
                ending = True
            End Sub
        AddHandler Application.Idle, idle
        AddHandler Application.ThreadException, thrown
        turn.Start()
        Try
            show(pulse)
        Finally
            turn.Dispose()
            pulse.Dispose()
            If ender IsNot Nothing Then ender.Dispose()
            RemoveHandler Application.Idle, idle
            RemoveHandler Application.ThreadException, thrown
            ForgetForms()
        End Try
        If failure IsNot Nothing Then Throw New Exception("step " & (index + 1) & ": " & failure.Message, failure)
        Assert.False(timedOut, "step " & (index + 1) & " of " & steps.Length & " waited over a minute (windows: " & stuck & "); message boxes: " & String.Join(" | ", texts))
        Return texts
    End Function

    Private Shared ReadOnly LoopThread As Type = GetType(Application).GetNestedType("MWFThread", BindingFlags.NonPublic)
    ''' <summary>Set while a window closes (a dialog's loop ends at the next message then).</summary>
    Private Shared ReadOnly Closing As FieldInfo = GetType(Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>The window whose modal loop runs innermost now; Nothing in the program's own loop.</summary>
    Private Shared Function InnermostDialog() As Form
        Dim thread = LoopThread.GetProperty("Current", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim context = CType(LoopThread.GetProperty("Context", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(thread), ApplicationContext)
        Return If(context Is Nothing, Nothing, context.MainForm)
    End Function

    ''' <summary>The program's default form instances go with the run, as they go when it ends.</summary>
    Private Shared Sub ForgetForms()
        For Each field In GetType(Global.HMDA.My.MyProject.MyForms).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim form = TryCast(field.GetValue(Forms), Form)
            If form IsNot Nothing Then
                form.Dispose()
                field.SetValue(Forms, Nothing)
            End If
        Next
    End Sub

    ''' <summary>The visible open window of type T, or Nothing.</summary>
    Public Shared Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Clicks a button or menu item from the message loop (the modal window it may open then runs
    ''' its loop outside the step); True, so that a step can end with it.
    ''' </summary>
    Public Shared Function Click(ByVal item As Object) As Boolean
        Application.OpenForms(0).BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    item.PerformClick()
                Catch ex As Exception
                    ' Mono keeps what a posted call throws; the click's fault is the loop's, as on Windows.
                    Application.OnThreadException(ex)
                End Try
            End Sub))
        Return True
    End Function

    ''' <summary>A step: Open in the Submission Manager on that submission; the front page follows.</summary>
    Public Shared Function Open(ByVal name As String) As Func(Of Boolean)
        Return Function()
                   Dim manager = Shown(Of Global.HMDA.frmSubmissionManager)()
                   If manager Is Nothing Then Return False
                   manager.lbSubmissions.SelectedItem = name
                   Return Click(manager.btnOpen)
               End Function
    End Function

    ''' <summary>A step: waits for the front page, then clicks a menu item or button of the program.</summary>
    Public Shared Function Choose(ByVal item As Func(Of Object)) As Func(Of Boolean)
        Return Function() Shown(Of Global.HMDA.frmFrontPage)() IsNot Nothing AndAlso Click(item())
    End Function

    ''' <summary>A step: waits for a window of type T and uses it (once).</summary>
    Public Shared Function UseWindow(Of T As Form)(ByVal use As Action(Of T)) As Func(Of Boolean)
        Return Function()
                   Dim window = Shown(Of T)()
                   If window Is Nothing Then Return False
                   use(window)
                   Return True
               End Function
    End Function

End Class
