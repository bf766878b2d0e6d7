''' <summary>
''' Shows Form1.theReply in Label1, then fits the window around the label.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = Form1.theReply
        ' Adding the frame thickness (outer size minus client size) makes the client area match
        ' Label1.
        Width = Label1.Width + (Width - ClientSize.Width)
        Height = Label1.Height + (Height - ClientSize.Height)
    End Sub
End Class
