<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.Button1 = New Button()
        Me.TextBox1.Dock = DockStyle.Top
        Me.TextBox1.Name = "TextBox1"
        Me.Button1.Dock = DockStyle.Bottom
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Send"
        Me.ClientSize = New System.Drawing.Size(500, 46)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Text = "WFS API demo"
    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
End Class
