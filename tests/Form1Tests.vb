Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests
    ''' <summary>
    ''' Needs a relay listening on localhost:8081; the click downloads synchronously, so the Form2
    ''' it opens is already in OpenForms when Label1 is read.
    ''' </summary>
    Private Function Send(query As String) As Control
        Dim main As New WFS_API_demo.Form1
        main.Show()
        main.Controls("TextBox1").Text = "http://localhost:8081/?" & query
        CType(main.Controls("Button1"), Button).PerformClick()
        main.Close()
        Return Application.OpenForms("Form2").Controls("Label1")
    End Function

    <Fact>
    Public Sub SendShowsTheTUsThatHoldTheSegment()
        Dim label = Send("cmd=5&seg=night")
        ' Against the stub relay, "night" occurs only in the "Good night" source text, so exactly
        ' one tab-separated unit ending in vbCr is expected.
        Assert.Equal("Good night" & vbTab & "Bonne nuit" & vbCr, label.Text)
        Assert.Equal(label.Size, label.Parent.ClientSize)
        label.Parent.Dispose()
    End Sub

    <Fact>
    Public Sub SendShowsTheRelaysError()
        Dim label = Send("cmd=1")
        ' cmd=1 makes the relay answer 400, so WebClient throws and Form1 shows an error message
        ' containing "(400)".
        Assert.Contains("(400)", label.Text)
        label.Parent.Dispose()
    End Sub
End Class
