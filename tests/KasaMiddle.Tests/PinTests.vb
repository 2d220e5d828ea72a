''' <summary>
''' PinSend as Main opens it, against the L-PFR stand-in (stubs/LpfrStub) on this machine, whose
''' address the M-DB holds as the Settings dialog stores it.
''' </summary>
Public Class PinTests
    Inherits ProgramTest

    ''' <summary>
    ''' StartStub runs Stub and StopStub kills it; the no-reply test never starts it. Dialog keeps
    ''' the last PinSend the queued steps filled, so its DialogResult can be read after it closes.
    ''' </summary>
    Dim Stub As Process
    Dim Dialog As PinSend
    Dim Address As String

    <SetUp>
    Public Sub StoreAddress()
        ' Port 0 takes any free loopback port, and the listener is stopped at once so LpfrStub can
        ' bind to it. The address goes to MidlSettings.ESDC, which Main's load reads.
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Address = "http://127.0.0.1:" & CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()
        Using Con As SqliteConnection = SQLControl.Connect(), Cmd As New SqliteCommand("INSERT INTO MidlSettings (ESDC) VALUES (@Esdc)", Con)
            Cmd.Parameters.AddWithValue("@Esdc", Address)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub StartStub()
        Stub = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "LpfrStub.exe") & " " & Address & " 1234") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' LpfrStub writes this line only after it has started listening, so no PIN is sent too
        ' early.
        Stub.StandardOutput.ReadLine()
    End Sub

    <TearDown>
    Public Sub StopStub()
        If Stub IsNot Nothing Then Stub.Kill()
    End Sub

    ''' <summary>Queues typing each PIN into PinSend and pressing Ok, answering the message it gives.</summary>
    Private Sub TypePins(ParamArray Pins As String())
        For Each Pin As String In Pins
            Ui.OnForm(Of PinSend)(Sub(P)
                                      Dialog = P
                                      Ui.Find(Of TextBox)(P, "TxtPin").Text = Pin
                                      Ui.Click(P, "BtnOk")
                                  End Sub)
            ' Every PIN other than 1234 produces a message that must be answered.
            If Pin <> "1234" Then Ui.Answer("OK")
        Next
    End Sub

    <Test>
    Public Sub RightPinClosesWithOk()
        StartStub()
        Dim M As Main = OpenMain()
        TypePins("1234")
        Ui.Drive(Sub() Ui.Click(M, "BtnPin"))
        Assert.AreEqual(DialogResult.OK, Dialog.DialogResult)
        Assert.IsTrue(M.Visible)
    End Sub

    ''' <summary>
    ''' "123" gets the four-digit message and is never sent, so LpfrStub counts only the five "9999"
    ''' entries. Messages 2 to 4 are wrong PINs 2, 3 and 4, and the fifth wrong PIN returns the
    ''' blocked card code. The PIN box is read after the first wrong PIN and must be empty.
    ''' </summary>
    <Test>
    Public Sub WrongPinsAreCountedShortPinIsNotSentFifthWrongBlocksAndCloses()
        StartStub()
        Dim M As Main = OpenMain()
        Dim Cleared As String = Nothing
        TypePins("9999")
        Ui.OnForm(Of PinSend)(Sub(P) Cleared = Ui.Find(Of TextBox)(P, "TxtPin").Text)
        TypePins("123", "9999", "9999", "9999", "9999")
        Ui.Drive(Sub() Ui.Click(M, "BtnPin"))
        Assert.AreEqual("", Cleared)
        StringAssert.StartsWith("Pogrešan PIN " & vbCrLf & " ukucan: 1 puta od 5", Ui.Messages(0))
        Assert.AreEqual("PIN kod se sastoji od četiri cifara.", Ui.Messages(1))
        StringAssert.EndsWith("4 puta od 5", Ui.Messages(4))
        StringAssert.StartsWith("Vaša kartica je blokirana", Ui.Messages(5))
        Assert.AreEqual(DialogResult.Abort, Dialog.DialogResult)
        Assert.IsTrue(M.IsDisposed)
    End Sub

    ''' <summary>
    ''' No LpfrStub runs, so the request fails and the single message ends with no code after "broj
    ''' ".
    ''' </summary>
    <Test>
    Public Sub NoReplyClosesWithAbortAndTheProgramCloses()
        Dim M As Main = OpenMain()
        TypePins("9999")
        Ui.Drive(Sub() Ui.Click(M, "BtnPin"))
        Assert.AreEqual("Odgovor sa servera broj ", Ui.Messages.Single())
        Assert.AreEqual(DialogResult.Abort, Dialog.DialogResult)
        Assert.IsTrue(M.IsDisposed)
    End Sub

End Class
