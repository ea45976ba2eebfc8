Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program through its own entry point, My.MyApplication.Main, and closes it again.
''' Every start runs on one UI thread that the whole test run shares: My.Application and the
''' forms' default instances (Main, frmAbout) belong to the thread that made them, and
''' My.Settings saves itself when that thread's application shuts down. A fresh start resets the
''' settings to their defaults, then Prepare may set some as a previous run would have; a start
''' that is not fresh reads what the last run saved.
''' </summary>
Public NotInheritable Class App
    Implements IDisposable

    Private Shared ReadOnly Starts As New BlockingCollection(Of Action)
    Private Shared ReadOnly Stopped As New ManualResetEvent(False)
    Private Shared ReadOnly Loaded As New AutoResetEvent(False)
    Private Shared UiThread As Thread
    Private Shared Started As Main

    Public ReadOnly Form As Main

    Public Sub New(Optional ByVal Prepare As Action = Nothing, Optional ByVal Fresh As Boolean = True)
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf UiLoop) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Stopped.Reset()
        Starts.Add(Sub()
                       If Fresh Then My.Settings.Reset() Else My.Settings.Reload()
                       If Prepare IsNot Nothing Then Prepare()
                   End Sub)
        If Not Loaded.WaitOne(30000) Then Throw New TimeoutException("The main form did not load")
        Form = Started
        ' SendKeys types into the window that the window manager has made active.
        For i = 1 To 100
            If UI(Function(f) System.Windows.Forms.Form.ActiveForm Is f) Then Exit For
            Wait(50)
        Next
    End Sub

    Private Shared Sub UiLoop()
        For Each Prepare As Action In Starts.GetConsumingEnumerable()
            Prepare()
            AddHandler Application.Idle, AddressOf WhenIdle
            My.MyApplication.Main(New String() {})
            Stopped.Set()
        Next
    End Sub

    ''' <summary>
    ''' The message loop runs idle once the main form is shown; Main_Load fills the constants list
    ''' last of all.
    ''' </summary>
    Private Shared Sub WhenIdle(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Main = Application.OpenForms.OfType(Of Main)().FirstOrDefault()
        If f Is Nothing OrElse f.ListVariable.Items.Count = 0 Then Exit Sub
        RemoveHandler Application.Idle, AddressOf WhenIdle
        Started = f
        Loaded.Set()
    End Sub

    ''' <summary>Runs the action on the UI thread and waits for it.</summary>
    Public Sub UI(ByVal Action As Action(Of Main))
        Form.Invoke(Action, Form)
    End Sub

    Public Function UI(Of T)(ByVal Func As Func(Of Main, T)) As T
        Return CType(Form.Invoke(Func, Form), T)
    End Function

    ''' <summary>
    ''' Raises a control's event through its own On... method, as a click or a key does; call it on
    ''' the UI thread.
    ''' </summary>
    Public Shared Sub Raise(ByVal Target As Object, ByVal Name As String, ByVal e As EventArgs)
        Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {e})
    End Sub

    ''' <summary>A left click, for the mouse handlers.</summary>
    Public Shared ReadOnly Click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    ''' <summary>Types the expression and clicks the = button; call it on the UI thread.</summary>
    Public Shared Sub Calc(ByVal f As Main, ByVal Expression As String)
        f.TextBox1.Text = Expression
        Raise(f.ButtonCal, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Lets the UI thread work through what a click or a key has queued.</summary>
    Public Shared Sub Wait(Optional ByVal Milliseconds As Integer = 300)
        Thread.Sleep(Milliseconds)
    End Sub

    ''' <summary>Waits until the program has shut down.</summary>
    Public Sub WaitForExit()
        If Not Stopped.WaitOne(30000) Then Throw New TimeoutException("The program did not shut down")
    End Sub

    ''' <summary>Closes the program unless a test did.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Stopped.WaitOne(0) Then UI(Sub(f) f.Close())
        WaitForExit()
    End Sub
End Class
