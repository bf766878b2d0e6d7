' Stand-in for the server's HTTP relay: the segment search (cmd=5) on a small memory.
Module Relay
    Sub Main(args As String())
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://localhost:" & args(0) & "/")
        listener.Start()
        Do
            With listener.GetContext()
                Dim seg = .Request.QueryString("seg"), reply = ""
                If .Request.QueryString("cmd") <> "5" OrElse seg = "" Then
                    .Response.StatusCode = 400
                Else
                    For Each tu In {"Good morning" & vbTab & "Bonjour", "Good night" & vbTab & "Bonne nuit", "Thank you" & vbTab & "Merci"}
                        If tu.Split(vbTab)(0).Contains(seg) Then reply &= tu & vbCr
                    Next
                End If
                .Response.Close(Text.Encoding.Unicode.GetBytes(reply), True)
            End With
        Loop
    End Sub
End Module
