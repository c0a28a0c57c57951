' Test helpers: every test body runs on one UI thread, which pumps messages while it waits; modal
' dialogs and message boxes that the program opens are answered from a timer on that thread.
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    ''' <summary>The texts of the message boxes answered (Yes, or else OK) during the test.</summary>
    Friend ReadOnly Messages As New List(Of String)
    ''' <summary>The button that answers a Yes/No message box: Yes unless a test says No.</summary>
    Friend YesNoAnswer As String
    Private ReadOnly pending As New List(Of Tuple(Of Func(Of Form, Boolean), Action(Of Form)))
    Private handlerFailure As ExceptionDispatchInfo
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                Dim answering As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                AddHandler answering.Tick, AddressOf AnswerDialogs
                                For Each action As Action In work.GetConsumingEnumerable()
                                    action()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs a test body on the UI thread, then closes every form it left open.</summary>
    Friend Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Global.pswapp.My.MySettings.Default.SeqAcive = False
                         Messages.Clear()
                         YesNoAnswer = "Yes"
                         Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                         pending.Clear()
                         handlerFailure = Nothing
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         failure = If(handlerFailure, failure)
                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             f.Close()
                             f.Dispose()
                         Next
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Friend Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Friend Sub WaitFor(condition As Func(Of Boolean), what As String)
        Dim until As Date = Date.Now.AddSeconds(15)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException("Waited in vain for " & what & "; messages: " & String.Join(" / ", Messages))
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Runs the action on the next form of type T that shows, inside the loop that shows it.</summary>
    Friend Sub WhenShown(Of T As Form)(action As Action(Of T))
        pending.Add(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T))))
    End Sub

    ''' <summary>The same for a dialog of the framework's, known by its title.</summary>
    Friend Sub WhenShown(title As String, action As Action(Of Form))
        pending.Add(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Text = title, action))
    End Sub

    ''' <summary>A control of a form by its name, where the form keeps it private.</summary>
    Friend Function Find(Of T As Control)(owner As Control, name As String) As T
        Return DirectCast(owner.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Shows a new main window and waits until it is the active window.</summary>
    Friend Function Start() As MainForm1
        Dim main As New MainForm1()
        main.Show()
        WaitFor(Function() Form.ActiveForm Is main, "the main window to be active")
        Pump(300)
        Return main
    End Function

    ''' <summary>Opens the connect dialog and waits, as a user does, until it is the active window.</summary>
    Friend Sub ConnectConfig(main As MainForm1)
        main.btnConnCfg.PerformClick()
        WaitFor(Function() Form.ActiveForm Is main.oConn, "the connect dialog to be active")
        Pump(300)
    End Sub

    Friend Sub Click(owner As Control, name As String)
        Find(Of Button)(owner, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Starts the main window and connects it as a user does: Connect Config, Find Device, a
    ''' resource, then OK. The supply is first put back to its output off with no trip, then given
    ''' the setup commands, through the dialog's session.
    ''' </summary>
    Friend Function Connect(Optional resource As String = "ASRL3::INSTR", Optional setup As String() = Nothing) As MainForm1
        Dim main As MainForm1 = Start()
        ConnectConfig(main)
        Click(main.oConn, "openSessionButton")
        Find(Of ListBox)(main.oConn, "availableResourcesListBox").SelectedItem = resource
        For Each command As String In {"OUTP 0", "VOLT 0", "VOLT:PROT 33", "OUTP:PROT:CLE"}.Concat(If(setup, {}))
            main.oConn.sendCmd(command)
        Next
        Click(main.oConn, "btnOK")
        WaitFor(Function() main.Text.EndsWith(" Connected"), "the main window to connect")
        Return main
    End Function

    ''' <summary>A key pressed in a control: its KeyDown, then its KeyPress.</summary>
    Friend Sub Press(target As Control, key As Keys)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(Control).GetMethod("OnKeyDown", flags).Invoke(target, {New KeyEventArgs(key)})
        GetType(Control).GetMethod("OnKeyPress", flags).Invoke(target, {New KeyPressEventArgs(ChrW(key))})
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Visible).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                Dim buttons As List(Of Button) = f.Controls.OfType(Of Button)().ToList()
                Dim answer As Button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = YesNoAnswer), buttons.First(Function(b) b.Text.Replace("&", "") = "OK"))
                answer.PerformClick()
                Return
            End If
            ' Run from the dialog's own loop, not from this tick, so that the message boxes the action
            ' opens are answered too. A failing action closes its dialog and fails the test.
            Dim handler As Tuple(Of Func(Of Form, Boolean), Action(Of Form)) = pending.FirstOrDefault(Function(p) p.Item1(f))
            If handler IsNot Nothing Then
                pending.Remove(handler)
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        handler.Item2.Invoke(f)
                                                    Catch ex As Exception
                                                        handlerFailure = ExceptionDispatchInfo.Capture(ex)
                                                        f.Close()
                                                    End Try
                                                End Sub))
                Return
            End If
        Next
    End Sub
End Module
