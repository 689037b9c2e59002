Imports System.Reflection
Imports System.Threading

' Runs the program's forms on one thread with a message loop, as the program itself does, and
' reaches the private members that the forms' handlers use.
Public Module UI
    Private marshal As Control
    Private ReadOnly ready As New ManualResetEvent(False)

    Private Sub Start()
        If marshal IsNot Nothing Then Exit Sub
        Dim t As New Thread(Sub()
                                marshal = New Control()
                                marshal.CreateControl()
                                Dim h = marshal.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ' Runs the action on the UI thread and hands back what it threw.
    ' What a dialog's handler threw; the dialog is closed so the test can end.
    Private dialogError As Exception
    Private ReadOnly timers As New List(Of System.Windows.Forms.Timer)

    Public Sub Run(ByVal action As Action)
        If marshal IsNot Nothing AndAlso Not marshal.InvokeRequired Then
            action()
            Exit Sub
        End If
        SyncLock ready
            Start()
            Dim err As Exception = Nothing
            Dim done = marshal.BeginInvoke(CType(Sub()
                                                     Try
                                                         action()
                                                     Catch ex As Exception
                                                         err = ex
                                                     Finally
                                                         For Each t In timers
                                                             t.Dispose()
                                                         Next
                                                         timers.Clear()
                                                         If dialogError IsNot Nothing Then err = dialogError
                                                         dialogError = Nothing
                                                     End Try
                                                 End Sub, MethodInvoker))
            ' A dialog left open would block the UI thread: fail instead of hanging.
            If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the UI thread is still busy")
            If err IsNot Nothing Then Throw New Exception(err.Message, err)
        End SyncLock
    End Sub

    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = f())
        Return r
    End Function

    ' The program's main window, made the way My.Application makes it.
    Public ReadOnly Property Main As Form1
        Get
            Return Run(Function()
                           ' The test host's arguments name no folder, so Load opens the desktop.
                           Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
                           Dim f = DateFiles.My.MyProject.Forms.Form1
                           If Not f.Visible Then f.Show()
                           Return f
                       End Function)
        End Get
    End Property

    ' While the next modal dialog of type T is open, does what the user would do in it.
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is T AndAlso IsShown(f) Then
                                           timer.Stop()
                                           Try
                                               act(DirectCast(f, T))
                                           Catch ex As Exception
                                               If dialogError Is Nothing Then dialogError = ex
                                               f.Close()
                                           End Try
                                           Exit Sub
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ' Mono pumps messages while a dialog's window maps, before Shown, and ignores Close while another
    ' modal form is still the active one: a dialog closed before then stays open.
    Private Function IsShown(ByVal f As Form) As Boolean
        Return f.Visible AndAlso Form.ActiveForm Is f AndAlso CBool(GetType(Form).GetField("shown_raised", Any).GetValue(f))
    End Function

    ' Answers the next message box by clicking the button whose text starts with answer.
    Public Sub Answer(ByVal answer As String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name = "MessageBoxForm" AndAlso IsShown(f) Then
                                           For Each c As Control In f.Controls
                                               If TypeOf c Is Button AndAlso c.Text.Replace("&", "").StartsWith(answer) Then
                                                   timer.Stop()
                                                   DirectCast(c, Button).PerformClick()
                                                   Exit Sub
                                               End If
                                           Next
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim o As Object = If(TypeOf target Is Type, Nothing, target)
        Dim m = t.GetMethods(Any).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Try
            Return m.Invoke(o, args)
        Catch ex As TargetInvocationException
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim o = If(TypeOf target Is Type, Nothing, target)
        ' a WithEvents control is a property over a field named _name
        Dim fi = If(t.GetField(name, Any), t.GetField("_" & name, Any))
        Return fi.GetValue(o)
    End Function

    Public Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Any).SetValue(target, value)
    End Sub

    ' Raises a control's own event (OnMouseClick, OnMouseMove...) so the form's handler runs.
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        CallPrivate(c, onEvent, e)
    End Sub

    ' Pumps the UI thread's messages for a while (file watcher events, timers).
    Public Sub Pump(ByVal ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ' Opens folder in the main window and selects item, as the start does with a path argument.
    Public Function Open(ByVal folder As String, Optional ByVal item As String = "") As Form1
        Dim f = Main
        CallPrivate(f, "setFolderFile", folder, item)
        Return f
    End Function

    ' The date list's click on day d of year y, month m.
    Public Sub ClickDay(ByVal f As Form1, ByVal y As Integer, ByVal m As Integer, ByVal d As Integer)
        f.NumericUpDown年.Value = y
        f.ComboBox月.Text = m & "月"
        f.ListBox日付.SelectedIndex = d - 1
        Raise(f.ListBox日付, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ' The main window's file list as it reads.
    Public Function Items(ByVal f As Form1) As String()
        Return f.ListBoxFiles.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    ' A new folder holding a.txt and b.txt.
    Public Function TwoFiles() As String
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "a.txt"), "x")
        File.WriteAllText(Path.Combine(d, "b.txt"), "x")
        Return d
    End Function

    ' Three sibling folders, in the order the file system lists them.
    Public Function Siblings() As String()
        Dim root = NewFolder()
        For Each n In {"a", "b", "c"}
            Directory.CreateDirectory(Path.Combine(root, n))
        Next
        Return Directory.GetDirectories(root)
    End Function

    ' A new empty folder for one test.
    Public Function NewFolder() As String
        Dim p = Path.Combine(Path.GetTempPath(), "DateFilesTest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(p)
        Return p
    End Function
End Module
