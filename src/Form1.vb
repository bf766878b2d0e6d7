''' <summary>
''' Downloads the address in TextBox1, decodes it as UTF-16 into shared theReply (or stores the
''' exception message), then opens a new Form2.
''' </summary>
Public Class Form1
    Public Shared theReply As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            theReply = System.Text.Encoding.Unicode.GetString(New Net.WebClient().DownloadData(TextBox1.Text))
        Catch ex As Exception
            theReply = ex.Message
        End Try
        Call New Form2().Show()
    End Sub
End Class
