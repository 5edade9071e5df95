' Each job of the program, driven through its forms' default instances as the program joins them.
Public Class JobTests

    ' Drops this thread's form instances and moves into an empty working folder, as a new start.
    Private Shared Sub NewStart()
        My.MyProject.Forms.Form1 = Nothing
        My.MyProject.Forms.Form3 = Nothing
        My.MyProject.Forms.Form4 = Nothing
        My.MyProject.Forms.Form5 = Nothing
        Dim folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetRandomFileName())
        System.IO.Directory.CreateDirectory(folder)
        System.IO.Directory.SetCurrentDirectory(folder)
        My.Settings.datstring = New String("0"c, 25000)
        My.MyProject.Forms.Form1.Show()
    End Sub

    <Fact>
    Public Sub StartHidesForm1AndShowsForm5()
        NewStart()
        Assert.Equal(0.0, My.MyProject.Forms.Form1.Opacity)
        Assert.True(My.MyProject.Forms.Form5.Visible)
        Assert.Equal("試用版", My.MyProject.Forms.Form5.Button3.Text)
        ' The window manager hands the focus to Form1 as it is shown; keys must still reach Form5.
        For n As Integer = 1 To 100
            If My.MyProject.Forms.Form5.ContainsFocus Then Exit For
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)
        Next
        Assert.True(My.MyProject.Forms.Form5.TextBox1.Focused)
    End Sub

    <Fact>
    Public Sub TrialSetsModeFalseAndShowsForm1()
        NewStart()
        My.Settings.mode = True
        My.MyProject.Forms.Form5.Button3.PerformClick()
        Assert.False(My.Settings.mode)
        Assert.False(My.MyProject.Forms.Form5.Visible)
        Assert.Equal(1.0, My.MyProject.Forms.Form1.Opacity)
    End Sub

    <Theory>
    <InlineData("", "", "", "", "")>
    <InlineData("1234", "7000", "8000", "1111", "9000")>
    Public Sub RefusedKeyShowsRedMessageAndFocusesFirstBox(a As String, b As String, c As String, d As String, e As String)
        NewStart()
        With My.MyProject.Forms.Form5
            .TextBox1.Text = a
            .TextBox2.Text = b
            .TextBox3.Text = c
            .TextBox4.Text = d
            .TextBox5.Text = e
            .Button1.PerformClick()
            Assert.False(.key)
            Assert.Equal("認証に失敗しました", .Label2.Text)
            Assert.Equal(Color.Red, .Label2.ForeColor)
            Assert.True(.TextBox1.Focused)
            Assert.True(.Visible)
        End With
        Assert.Equal(0.0, My.MyProject.Forms.Form1.Opacity)
    End Sub

    <Fact>
    Public Sub FourCharactersMoveTheFocusOn()
        NewStart()
        With My.MyProject.Forms.Form5
            .TextBox1.Text = "1234"
            Assert.True(.TextBox2.Focused)
            .TextBox2.Text = "123"
            Assert.True(.TextBox2.Focused)
            .TextBox5.Text = "1234"
            Assert.True(.Button1.Focused)
        End With
    End Sub

    <Fact>
    Public Sub ExitClosesEveryForm()
        NewStart()
        Dim main As Form1 = My.MyProject.Forms.Form1
        Dim licence As Form5 = My.MyProject.Forms.Form5
        licence.Button2.PerformClick()
        Assert.True(main.IsDisposed)
        Assert.True(licence.IsDisposed)
    End Sub

    <Fact>
    Public Sub ScoreTableShowsCountsAndRatesFromDatstring()
        NewStart()
        ' Word 1: 3 asked, 2 correct, never asked recently. Word 2500: 5 of 5, recently 2 and 1.
        My.Settings.datstring = "0030020000" & New String("0"c, 24980) & "0050050201"
        My.MyProject.Forms.Form1.Button1.PerformClick()
        Dim rows As DataGridViewRowCollection = My.MyProject.Forms.Form3.DataGridView1.Rows
        ' 2500 words and the grid's empty line for a new row.
        Assert.Equal(2501, rows.Count)
        Assert.Equal({"第１章", "1", "nasty", "3", "2", "66.6%", "0", "0", "-"}, Cells(rows(0)))
        Assert.Equal("第２５０章", rows(2490).Cells(0).Value)
        Assert.Equal({"", "2500", "wicked", "5", "5", "100%", "2", "1", "50%"}, Cells(rows(2499)))
    End Sub

    Private Shared Function Cells(row As DataGridViewRow) As String()
        Return row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    <Fact>
    Public Sub ScoreTableWritesDataTxtOnlyWhenMissing()
        NewStart()
        My.MyProject.Forms.Form3.Show()
        Assert.Equal(String.Concat(Enumerable.Repeat("0,0,0,0" & vbCr, 2500)), System.IO.File.ReadAllText("data.txt"))
        My.MyProject.Forms.Form3 = Nothing
        System.IO.File.WriteAllText("data.txt", "kept")
        My.MyProject.Forms.Form3.Show()
        Assert.Equal("kept", System.IO.File.ReadAllText("data.txt"))
        Assert.Equal(2501, My.MyProject.Forms.Form3.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub CloseHidesTheTableAndShowsTheSameOneAgain()
        NewStart()
        My.MyProject.Forms.Form1.Button1.PerformClick()
        Dim table As Form3 = My.MyProject.Forms.Form3
        table.Button1.PerformClick()
        table.Button2.PerformClick()
        Assert.False(table.Visible)
        Assert.False(My.MyProject.Forms.Form4.Visible)
        My.MyProject.Forms.Form1.Button1.PerformClick()
        Assert.Same(table, My.MyProject.Forms.Form3)
        Assert.True(table.Visible)
        Assert.Equal(2501, table.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ClearAsksThenZeroesScoresOnlyOnYes()
        NewStart()
        Dim scores As String = "0050030201" & New String("0"c, 24980) & "0050050201"
        My.Settings.datstring = scores
        My.MyProject.Forms.Form1.Button1.PerformClick()
        Dim table As Form3 = My.MyProject.Forms.Form3
        table.Button1.PerformClick()
        My.MyProject.Forms.Form4.Button1.PerformClick()
        Assert.Equal(scores, My.Settings.datstring)
        Assert.True(table.Visible)
        table.Button1.PerformClick()
        Assert.True(My.MyProject.Forms.Form4.Visible)
        My.MyProject.Forms.Form4.Button2.PerformClick()
        Assert.Equal(New String("0"c, 25000), My.Settings.datstring)
        Assert.False(table.Visible)
        My.MyProject.Forms.Form1.Button1.PerformClick()
        Assert.Equal("0", CStr(My.MyProject.Forms.Form3.DataGridView1.Rows(0).Cells(3).Value))
    End Sub

    <Fact>
    Public Sub DatstringLastsFromRunToRun()
        Dim scores As String = "0050030201" & New String("0"c, 24990)
        ' A fresh install: start, 試用版, close, then starts that find what the last one saved.
        Dim install As String = "run" & Guid.NewGuid().ToString("N")
        ProgramRun.Start(install, Nothing)
        Assert.Equal(New String("0"c, 25000), ProgramRun.Start(install, scores))
        Assert.Equal(scores, ProgramRun.Start(install, Nothing))
        Assert.Equal(scores, ProgramRun.Start(install, Nothing))
    End Sub
End Class

' One run of the program's settings in an application domain of its own, so that they are read
' from user.config anew, as at the next start. Mono keeps the user.config of such a domain under
' its name, so a new name is a fresh install.
Public Class ProgramRun
    Inherits MarshalByRefObject

    ' Takes the trial, stores scores unless they are Nothing, saves as on exit, and returns the
    ' datstring that the run found.
    Public Shared Function Start(install As String, scores As String) As String
        Dim domain As AppDomain = AppDomain.CreateDomain(install, Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim run As ProgramRun = CType(domain.CreateInstanceAndUnwrap(GetType(ProgramRun).Assembly.FullName, GetType(ProgramRun).FullName), ProgramRun)
            Return run.Run(scores)
        Finally
            AppDomain.Unload(domain)
        End Try
    End Function

    Public Function Run(scores As String) As String
        Dim found As String = My.Settings.datstring
        My.Settings.mode = False
        If scores IsNot Nothing Then My.Settings.datstring = scores
        My.Settings.Save()
        Return found
    End Function
End Class
