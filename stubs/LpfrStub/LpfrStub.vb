' A stand-in for the L-PFR, the fiscal device with the tax authority's smart card, which can't be had
' here. It listens on this machine and answers only the PIN request (POST <address>/api/v3/pin, the
' PIN as a JSON string), from what it receives: the right PIN gives "0100", a wrong one "2100", and
' from the fifth wrong PIN on every request gives "2110" (card locked).
' Start: mono LpfrStub.exe <address> <PIN>, e.g. mono LpfrStub.exe http://127.0.0.1:7555 1234
Module LpfrStub

    Sub Main(Args As String())

        Dim Listener As New Net.HttpListener
        Listener.Prefixes.Add(Args(0).TrimEnd("/"c) & "/")
        Listener.Start()
        Console.WriteLine("L-PFR stand-in on " & Args(0))

        Dim WrongPins As Integer = 0

        Do
            Dim Context As Net.HttpListenerContext = Listener.GetContext()

            If Context.Request.HttpMethod <> "POST" OrElse Context.Request.Url.AbsolutePath <> "/api/v3/pin" Then
                Context.Response.StatusCode = 404
                Context.Response.Close()
                Continue Do
            End If

            Dim Pin As String = New IO.StreamReader(Context.Request.InputStream).ReadToEnd().Trim().Trim(""""c)
            Dim Code As String

            If WrongPins < 5 AndAlso Pin = Args(1) Then
                Code = "0100"
            Else
                WrongPins += 1
                Code = If(WrongPins < 5, "2100", "2110")
            End If

            Console.WriteLine("PIN request: " & Code)
            Dim Reply As Byte() = Text.Encoding.UTF8.GetBytes("""" & Code & """")
            Context.Response.ContentType = "application/json"
            Context.Response.OutputStream.Write(Reply, 0, Reply.Length)
            Context.Response.Close()
        Loop

    End Sub

End Module
