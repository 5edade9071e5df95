''' <summary>
''' A Yes/No confirmation dialog for erasing score data. "No" only closes it, while "Yes" zero-fills
''' the records held in the datstring setting and then closes Form3 and this dialog.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Text = "いいえ"
        Button2.Text = "はい"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call datdelete2()
        Form3.Close()
        Me.Close()
    End Sub

    '成績データの消去
    Public Sub datdelete()
        Dim dirname As String = System.IO.Directory.GetCurrentDirectory
        ' Passing False truncates data.txt. It is then rewritten as 2500 records of four
        ' comma-separated zeros, each ended by a carriage return only.
        Using SW As New System.IO.StreamWriter(dirname & "\data.txt", False, System.Text.Encoding.GetEncoding("UTF-8"))
            Dim i As Integer
            For i = 1 To 250 * 10
                SW.Write(0 & "," & 0 & "," & 0 & "," & 0 & vbCr)
            Next
        End Using
    End Sub
    Public Sub datdelete2()
        Dim i, j As Integer
        With My.Settings
            For i = 1 To 250
                For j = 1 To 10
                    ' Each of the 250×10 records takes 10 characters, split 3+3+2+2. For example,
                    ' i=2 and j=3 start at 100+20+1=121, so the fields begin at 121, 124, 127 and
                    ' 129. Mid assignment never lengthens the string, so datstring must already be
                    ' long enough.
                    Mid(.datstring, (i - 1) * 10 * 10 + (j - 1) * 10 + 1, 3) = "000"
                    Mid(.datstring, (i - 1) * 10 * 10 + (j - 1) * 10 + 4, 3) = "000"
                    Mid(.datstring, (i - 1) * 10 * 10 + (j - 1) * 10 + 7, 2) = "00"
                    Mid(.datstring, (i - 1) * 10 * 10 + (j - 1) * 10 + 9, 2) = "00"
                Next
            Next
        End With
    End Sub
End Class
