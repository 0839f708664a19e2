Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts a program through its own entry point on a UI thread of its own, as the program starts,
''' and drives its windows from the test thread: the tests answer every dialog, none waits on one.
''' </summary>
Public Class UiDriver
    Private Const TimeoutSeconds As Integer = 60
    Private Shared ui As Thread

    Public Sub New(ByVal program As Assembly)
        ui = New Thread(Sub() program.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
    End Sub

    Public Shared Function OpenForms() As List(Of Form)
        ' The UI thread may change the collection while it is read: read it again then.
        For attempt As Integer = 1 To 10
            Try
                Return Application.OpenForms.Cast(Of Form)().ToList()
            Catch ex As InvalidOperationException
                Thread.Sleep(20)
            End Try
        Next
        Return New List(Of Form)
    End Function

    Public Shared Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal what As String = "condition")
        Dim limit As DateTime = DateTime.Now.AddSeconds(TimeoutSeconds)
        Do Until condition()
            If DateTime.Now > limit Then
                Throw New TimeoutException("Timed out waiting for " & what & "; open: " & String.Join(", ", OpenForms().Select(Function(f) f.GetType().Name & " '" & f.Text & "'")))
            End If
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Waits for a shown form that matches and returns it.</summary>
    Public Shared Function WaitForm(ByVal match As Func(Of Form, Boolean), ByVal what As String) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = OpenForms().FirstOrDefault(Function(f) f.Visible AndAlso f.IsHandleCreated AndAlso match(f))
                      Return found IsNot Nothing
                  End Function, what)
        Return found
    End Function

    Public Shared Function WaitForm(Of T As Form)() As T
        Return CType(WaitForm(Function(f) TypeOf f Is T, GetType(T).Name), T)
    End Function

    ''' <summary>
    ''' Runs the action on the form's UI thread and waits for it: it must open no dialog. Mono's
    ''' Invoke runs it on the calling thread while the form's handle is still being made (as when a
    ''' Load shows a dialog), so it is posted to the window's thread.
    ''' </summary>
    Public Shared Sub OnUi(ByVal owner As Form, ByVal action As Action)
        If Thread.CurrentThread Is ui Then action() Else owner.EndInvoke(owner.BeginInvoke(action))
    End Sub

    Public Shared Function OnUi(Of T)(ByVal owner As Form, ByVal read As Func(Of T)) As T
        If Thread.CurrentThread Is ui Then Return read()
        Return CType(owner.EndInvoke(owner.BeginInvoke(read)), T)
    End Function

    ''' <summary>
    ''' Starts the action on the form's UI thread without waiting, for one that opens a dialog; the
    ''' event returned is set once the action has returned.
    ''' </summary>
    Public Shared Function Post(ByVal owner As Form, ByVal action As Action) As ManualResetEventSlim
        Dim done As New ManualResetEventSlim()
        owner.BeginInvoke(Sub()
                              Try
                                  action()
                              Finally
                                  done.Set()
                              End Try
                          End Sub)
        Return done
    End Function

    Public Shared Sub Finish(ByVal done As ManualResetEventSlim)
        If Not done.Wait(TimeSpan.FromSeconds(TimeoutSeconds)) Then Throw New TimeoutException("Timed out waiting for the action to end")
    End Sub

    Public Shared Function MessageBoxShown() As Boolean
        Return OpenForms().Any(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")
    End Function

    ''' <summary>Presses the button of that text on the next message box and returns its message.</summary>
    Public Shared Function AnswerMessageBox(ByVal button As String) As String
        Dim box As Form = WaitForm(Function(f) f.GetType().Name = "MessageBoxForm", "a message box")
        Return OnUi(box, Function()
                             Dim message As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                             ClickButton(box, button)
                             Return message
                         End Function)
    End Function

    ''' <summary>Types the text into the next input box that asks the prompt, and presses OK.</summary>
    Public Shared Sub AnswerInputBox(ByVal prompt As String, ByVal text As String)
        Dim box As Form = WaitForm(Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text = prompt), "input box " & prompt)
        OnUi(box, Sub()
                      box.Controls.OfType(Of TextBox)().First().Text = text
                      ClickButton(box, "OK")
                  End Sub)
    End Sub

    Public Shared Sub ClickButton(ByVal owner As Control, ByVal text As String)
        owner.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub
End Class
