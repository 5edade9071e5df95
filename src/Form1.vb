Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Text = "成績表"
        ' Form5 sets Opacity back to 100 once a key or the trial is chosen.
        Me.Opacity = 0
        Form5.Show(Me)
    End Sub

    ' While Form1 is hidden, Form5 takes the focus from it, so that no key reaches its button.
    Private Sub Form1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Me.Opacity = 0 Then Form5.Activate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form3.Show()
    End Sub
End Class
