Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code on one UI thread, as the program itself does (its forms' default
''' instances belong to the thread that made them), and answers the dialogs it shows.
''' </summary>
Public Module Ui
    Private pump As Control
    Private watch As Windows.Forms.Timer
    Private ReadOnly seen As New HashSet(Of Form)
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Replies for the next dialogs, in order: a path for a file dialog, a text for an input box, a
    ''' button's text for a message box (one with no reply queued gets its first button).
    ''' </summary>
    Public ReadOnly Replies As New Queue(Of String)
    ''' <summary>What to do when one of the program's own forms is shown modally.</summary>
    Public ReadOnly OnShown As New Dictionary(Of Type, Action(Of Form))

    Public ReadOnly Property Main As frmMain
        Get
            Return Global.DRADAFEN.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        If pump Is Nothing Then StartPump()
        pump.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Function [Get](Of T)(ByVal value As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = value())
        Return result
    End Function

    ''' <summary>Waits, with the UI thread free, until condition holds on it.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until [Get](condition)
            If Now > until Then Throw New TimeoutException("Condition not met in " & seconds & " s")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Shows the main window as the program starts it; the connection dialog gets connection.</summary>
    Public Sub StartProgram(ByVal connection As String)
        Messages.Clear()
        OnShown(GetType(frmStartUp)) = Sub(f) Click(Find(Of Label)(f, connection))
        Run(Sub() Main.Show())
    End Sub

    Public Sub StopProgram()
        Run(Sub() If Application.OpenForms.OfType(Of frmMain).Any() Then Main.Close())
    End Sub

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal text As String) As T
        Return All(parent).OfType(Of T).First(Function(c) c.Text.Replace("&", "") = text)
    End Function

    Public Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>A click as the user makes it, raising the control's Click event.</summary>
    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>An event as the user's input raises it, through the control's own On... method.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Sub StartPump()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     ' Mono's file dialogs otherwise open in the folder they last
                                     ' used (~/.mono/mwf_config), and a folder since removed
                                     ' leaves them unable to take a file name.
                                     For Each dialog As FileDialog In {openFileDialog1, SaveFileDialog1, open_FW_FileDialog, open_HEXFileDialog}
                                         dialog.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory
                                     Next
                                     pump = New Control()
                                     pump.CreateControl()
                                     watch = New Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler watch.Tick, AddressOf Answer
                                     watch.Start()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Answers each modal dialog once; the answer runs after the tick, so a dialog it opens is
    ' answered too.
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not dialog.Modal OrElse Not dialog.Visible OrElse seen.Contains(dialog) Then Continue For
            Dim f As Form = dialog
            ' A dialog shown again (the program's forms are shown from their default instances) is
            ' answered again.
            seen.Add(f)
            AddHandler f.VisibleChanged, Sub() seen.Remove(f)
            Dim kind As String = f.GetType().Name
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim buttons = All(f).OfType(Of Button).ToList()
                Dim choice As Button = buttons.FirstOrDefault(Function(b) Replies.Count > 0 AndAlso b.Text = Replies.Peek())
                If choice IsNot Nothing Then Replies.Dequeue() Else choice = buttons.First()
                pump.BeginInvoke(New MethodInvoker(AddressOf choice.PerformClick))
            ElseIf OnShown.ContainsKey(f.GetType()) Then
                pump.BeginInvoke(New MethodInvoker(Sub() OnShown(f.GetType())(f)))
            ElseIf kind = "DialogForm" Then
                Dim reply As String = Replies.Dequeue()
                All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = reply
                Dim ok As Button = All(f).OfType(Of Button).First(Function(b) b.Text = "Open" Or b.Text = "Save")
                pump.BeginInvoke(New MethodInvoker(AddressOf ok.PerformClick))
            ElseIf All(f).OfType(Of TextBox).Count() = 1 Then
                All(f).OfType(Of TextBox).First().Text = Replies.Dequeue()
                pump.BeginInvoke(New MethodInvoker(AddressOf Find(Of Button)(f, "OK").PerformClick))
            End If
        Next
    End Sub

    ''' <summary>A fresh folder for a test's files.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dradafen-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A shipped default data file.</summary>
    Public Function DefaultFile(ByVal model As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, model & "_default.rdf")
    End Function
End Module
