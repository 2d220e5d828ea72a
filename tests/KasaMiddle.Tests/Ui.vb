''' <summary>
''' Drives the program's windows as a person would. Steps wait in a queue; a timer runs each one
''' once its window is open, also while the test waits in a modal window.
''' </summary>
Public Module Ui

    Private Class StepOf
        Public Find As Func(Of Form)
        Public Act As Action(Of Form)
    End Class

    ReadOnly Steps As New Queue(Of StepOf)
    Dim Deadline As Date
    Dim TimedOut As Boolean

    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public Messages As New List(Of String)

    WithEvents Clock As New Timer With {.Interval = 50}

    ''' <summary>The window on top: the last one opened that is still shown.</summary>
    Private Function Top(TypeName As String) As Form
        Dim Window As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(F) F.Visible)
        Return If(Window IsNot Nothing AndAlso Window.GetType().Name = TypeName, Window, Nothing)
    End Function

    ''' <summary>Queues an action on the window of type T once it is on top.</summary>
    Public Sub OnForm(Of T As Form)(Act As Action(Of T))
        Steps.Enqueue(New StepOf With {.Find = Function() Top(GetType(T).Name), .Act = Sub(F) Act(F)})
    End Sub

    ''' <summary>Queues pressing a button of the open message box, keeping its text in Messages.</summary>
    Public Sub Answer(ButtonText As String)
        Steps.Enqueue(New StepOf With {
            .Find = Function() Top("MessageBoxForm"),
            .Act = Sub(Box)
                       Messages.Add(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box))
                       Press(Box, ButtonText)
                   End Sub})
    End Sub

    ''' <summary>Queues choosing a file or folder in the open file or folder dialog.</summary>
    Public Sub Choose(Path As String)
        Steps.Enqueue(New StepOf With {
            .Find = Function() Top("DialogForm"),
            .Act = Sub(Dialog)
                       Dim Tree = Dialog.Controls.OfType(Of TreeView)().FirstOrDefault()
                       If Tree IsNot Nothing Then
                           Tree.GetType().GetProperty("SelectedPath").SetValue(Tree, Path)
                           Press(Dialog, "OK")
                       Else
                           Dialog.Controls.OfType(Of ComboBox)().First(Function(C) C.Text.StartsWith("Sifarnik*")).Text = Path
                           Press(Dialog, "Open")
                       End If
                   End Sub})
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        If Now > Deadline Then
            TimedOut = True
            Steps.Clear()
            For Each F As Form In Application.OpenForms.Cast(Of Form)().Where(Function(W) W.Modal).Reverse().ToList()
                F.Close()
            Next
        End If
        If Steps.Count = 0 Then Return
        Dim Target As Form = Steps.Peek().Find()
        If Target Is Nothing Then Return
        ' Run from the message queue, not from the tick, so that the timer goes on in a modal window
        ' the action opens.
        Dim Current As StepOf = Steps.Dequeue()
        Target.BeginInvoke(Sub() Current.Act(Target))
    End Sub

    ''' <summary>
    ''' Runs the action (which may open a modal window) and waits until every queued step has run;
    ''' after 30 seconds it closes the modal windows and fails.
    ''' </summary>
    Public Sub Drive(Optional Action As Action = Nothing)
        Deadline = Now.AddSeconds(30)
        TimedOut = False
        Clock.Start()
        If Action IsNot Nothing Then Action()
        While Steps.Count > 0 AndAlso Not TimedOut
            Pump()
        End While
        Pump()
        Assert.IsFalse(TimedOut, "a step's window never opened; messages: " & String.Join(" | ", Messages))
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>The newest open window of type T, once it is shown.</summary>
    Public Function Opened(Of T As Form)() As T
        Pump()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Public Function Find(Of T As Control)(Parent As Control, Name As String) As T
        Return CType(Parent.Controls.Find(Name, True)(0), T)
    End Function

    Public Sub Press(Parent As Control, ButtonText As String)
        Parent.Controls.OfType(Of Button)().First(Function(B) B.Text = ButtonText OrElse B.Name = ButtonText).PerformClick()
    End Sub

    Public Sub Click(Parent As Control, Name As String)
        Find(Of Button)(Parent, Name).PerformClick()
    End Sub

End Module
