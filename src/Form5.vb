''' <summary>
''' Gates startup on a 20-digit key typed into five four-character boxes, and focus moves on as each
''' box fills. A valid key sets My.Settings.mode to True, while the trial button sets it to False.
''' Both paths hide this form and raise Form1's Opacity. chkkey leaves its verdict in the public key
''' field, which Button1_Click reads right after calling it, and the exit button ends the
''' application.
''' </summary>
Public Class Form5
    Public key As Boolean

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = ""
        TextBox1.Focus()
        Button1.Text = "キー入力"
        Button2.Text = "終わり"
        Button3.Text = "試用版"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call chkkey()
        ' key reflects only the chkkey call just made, since nothing else in this form resets it.
        If key = True Then      '正しいキーが入力されたら
            My.Settings.mode = True
            Me.Hide()
            Form1.Opacity = 100
        Else    '誤ったキーが入力されたら
            Label2.Text = "認証に失敗しました"
            Label2.ForeColor = Color.Red
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Application.Exit()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        My.Settings.mode = False
        Me.Hide()
        Form1.Opacity = 100
    End Sub

    '以下、入力した数値確認＆自動フォーカス移動　機能群
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Focus advances only when a box holds exactly four characters, and TextLength counts any
        ' character, not just digits.
        If TextBox1.TextLength = 4 Then
            TextBox2.Focus()
        End If
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.TextLength = 4 Then
            TextBox3.Focus()
        End If
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If TextBox3.TextLength = 4 Then
            TextBox4.Focus()
        End If
    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        If TextBox4.TextLength = 4 Then
            TextBox5.Focus()
        End If
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        If TextBox5.TextLength = 4 Then
            Button1.Focus()
        End If
    End Sub

    '入力されたキーをチェックする関数
    Public Sub chkkey()
        ' All three arrays are used from index 1, so index 0 stays unused. k holds one digit per
        ' key position and ck holds one pass flag per four-digit group.
        Dim k(20) As Integer
        Dim ck(5) As Integer
        Dim allk(301) As String

        'キーをAAAA-BBBB-CCCC-DDDD-EEEEの形式から数値型配列に変換する
        k(1) = Val(Mid(TextBox1.Text, 1, 1))
        k(2) = Val(Mid(TextBox1.Text, 2, 1))
        k(3) = Val(Mid(TextBox1.Text, 3, 1))
        k(4) = Val(Mid(TextBox1.Text, 4, 1))
        k(5) = Val(Mid(TextBox2.Text, 1, 1))
        k(6) = Val(Mid(TextBox2.Text, 2, 1))
        k(7) = Val(Mid(TextBox2.Text, 3, 1))
        k(8) = Val(Mid(TextBox2.Text, 4, 1))
        k(9) = Val(Mid(TextBox3.Text, 1, 1))
        k(10) = Val(Mid(TextBox3.Text, 2, 1))
        k(11) = Val(Mid(TextBox3.Text, 3, 1))
        k(12) = Val(Mid(TextBox3.Text, 4, 1))
        k(13) = Val(Mid(TextBox4.Text, 1, 1))
        k(14) = Val(Mid(TextBox4.Text, 2, 1))
        k(15) = Val(Mid(TextBox4.Text, 3, 1))
        k(16) = Val(Mid(TextBox4.Text, 4, 1))
        k(17) = Val(Mid(TextBox5.Text, 1, 1))
        k(18) = Val(Mid(TextBox5.Text, 2, 1))
        k(19) = Val(Mid(TextBox5.Text, 3, 1))
        k(20) = Val(Mid(TextBox5.Text, 4, 1))

        '入力されたキーの妥当性をチェック
        If k(2) + k(3) = (k(1) - 1) * 10 + k(4) Then
            ck(1) = 1
        Else
            ck(1) = 0
        End If
        ' The lead digit selects the rule for the other three digits. With 7, second − third −
        ' fourth must equal 1. With 8 they must sum to 11, and with 9 to 10. Any other lead digit
        ' fails, so 8,2,4,5 passes because 2+4+5=11.
        Select Case k(5)
            Case 7
                If k(6) - k(7) - k(8) = 1 Then
                    ck(2) = 1
                Else
                    ck(2) = 0
                End If
            Case 8
                If k(6) + k(7) + k(8) = 11 Then
                    ck(2) = 1
                Else
                    ck(2) = 0
                End If
            Case 9
                If k(6) + k(7) + k(8) = 10 Then
                    ck(2) = 1
                Else
                    ck(2) = 0
                End If
            Case Else
                ck(2) = 0
        End Select

        ' Group 3 applies the same lead-digit rule as group 2 to digits 9–12.
        Select Case k(9)
            Case 7
                If k(10) - k(11) - k(12) = 1 Then
                    ck(3) = 1
                Else
                    ck(3) = 0
                End If
            Case 8
                If k(10) + k(11) + k(12) = 11 Then
                    ck(3) = 1
                Else
                    ck(3) = 0
                End If
            Case 9
                If k(10) + k(11) + k(12) = 10 Then
                    ck(3) = 1
                Else
                    ck(3) = 0
                End If
            Case Else
                ck(3) = 0
        End Select

        ' Group 4 passes when the product of its middle digits equals the first digit as tens plus
        ' the last digit as ones. For example, 2,4,6,4 passes because 4*6=24.
        If k(14) * k(15) = k(13) * 10 + k(16) Then
            ck(4) = 1
        Else
            ck(4) = 0
        End If

        ' Group 5 applies the same lead-digit rule to the last four digits.
        Select Case k(17)
            Case 7
                If k(18) - k(19) - k(20) = 1 Then
                    ck(5) = 1
                Else
                    ck(5) = 0
                End If
            Case 8
                If k(18) + k(19) + k(20) = 11 Then
                    ck(5) = 1
                Else
                    ck(5) = 0
                End If
            Case 9
                If k(18) + k(19) + k(20) = 10 Then
                    ck(5) = 1
                Else
                    ck(5) = 0
                End If
            Case Else
                ck(5) = 0
        End Select

        '入力されたキーが妥当だったときの処理
        If ck(1) = 1 And ck(2) = 1 And ck(3) = 1 And ck(4) = 1 And ck(5) = 1 Then
            key = True
        Else
            key = False
        End If
    End Sub
End Class
