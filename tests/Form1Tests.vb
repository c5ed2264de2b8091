'Each test opens Form1 as the program does, so that Form1_Load reads the dat.txt that the build copies beside the test .exe.
Public Class Form1Tests

    ''' <summary>
    ''' Show raises the form's Load handler, so the table and the first question are ready before
    ''' any test touches the controls.
    ''' </summary>
    Private Shared Function Opened() As jp.Form1
        Dim f As New jp.Form1
        f.Show()
        Return f
    End Function

    Private Shared Sub Answer(f As jp.Form1, text As String)
        f.TextBox1.Text = text
        f.Button1.PerformClick()
    End Sub

    Private Shared Function Asked(f As jp.Form1) As ListViewItem
        ' Throws if no row is selected; the tests treat the selected row as the question being
        ' asked.
        Return f.ListView1.SelectedItems(0)
    End Function

    'Answers right until the row asked meets the condition.
    Private Shared Sub AnswerUntil(f As jp.Form1, wanted As Func(Of ListViewItem, Boolean))
        For i = 1 To 5000
            If wanted(Asked(f)) Then Return
            ' Column 2 holds the reading, so typing it is always a right answer, which moves on to
            ' another row.
            Answer(f, Asked(f).SubItems(2).Text)
        Next
        ' Reached only when 5000 right answers in a row never bring up a matching row.
        Assert.Fail("the row wanted was never asked")
    End Sub

    <Fact>
    Public Sub StartListsTheTableAndAsksOneRow()
        Using f = Opened()
            ' Blank lines and lines starting with "//" are skipped, so only data rows are counted.
            Dim rows = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "dat.txt")).Where(Function(s) s <> "" AndAlso Not s.StartsWith("//")).ToArray()
            Assert.Equal(46, rows.Length)
            ' Each file line must equal its row's cells joined by tabs, so the table keeps the
            ' file's order and column layout.
            Assert.Equal(rows, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(lv) String.Join(vbTab, lv.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(si) si.Text))).ToArray())
            Assert.Equal(1, f.ListView1.SelectedItems.Count)
            Assert.Equal(Asked(f).Text, f.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnswerIsChecked()
        Using f = Opened()
            Answer(f, "")
            Assert.Equal("×", f.Label2.Text)
            ' An empty answer counts as wrong and is marked with a red cross.
            Assert.Equal(Color.Red, f.Label2.ForeColor)
            Answer(f, "wrong")
            Assert.Equal("×", f.Label2.Text)
            ' A wrong answer clears the box but keeps the same question.
            Assert.Equal("", f.TextBox1.Text)
            ' Blanking the label first proves that a right answer rewrites it with the next row's
            ' column 0.
            f.Label1.Text = ""
            Answer(f, Asked(f).SubItems(2).Text)
            Assert.Equal("", f.Label2.Text)
            Assert.Equal(Asked(f).Text, f.Label1.Text)
            Assert.Equal("", f.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EitherHalfOfTwoReadingsIsAccepted()
        Using f = Opened()
            ' Half 0 and half 1 each need their own row with a slash in the reading, hence the
            ' search inside the loop.
            For Each half In {0, 1}
                AnswerUntil(f, Function(lv) lv.SubItems(2).Text.Contains("/"))
                Dim reading = Asked(f).SubItems(2).Text
                Answer(f, "wrong")
                Assert.Equal("×", f.Label2.Text)
                Assert.Equal(Color.Red, f.Label2.ForeColor)
                ' For a reading "a/b", Split gives "a" when half is 0 and "b" when half is 1.
                Answer(f, Split(reading, "/")(half))
                Assert.Equal("", f.Label2.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ScriptSwitchesBetweenHiraganaAndKatakana()
        Using f = Opened()
            f.RadioButton2.Checked = True
            Assert.Equal(Asked(f).SubItems(1).Text, f.Label1.Text)
            ' Setting the text alone, with no click, switches the radio buttons and empties the
            ' box.
            f.TextBox1.Text = "1"
            Assert.True(f.RadioButton1.Checked)
            Assert.Equal(Asked(f).Text, f.Label1.Text)
            Assert.Equal("", f.TextBox1.Text)
            f.TextBox1.Text = "2"
            Assert.True(f.RadioButton2.Checked)
            Assert.Equal(Asked(f).SubItems(1).Text, f.Label1.Text)
            Assert.Equal("", f.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuestionMarkGivesTheReading()
        Using f = Opened()
            Dim reading = Asked(f).SubItems(2).Text
            f.TextBox1.Text = "?"
            Assert.Equal(reading, f.TextBox1.Text)
            'A click on an empty part of the table, then on another row, leaves the question as it was.
            f.ListView1.SelectedItems.Clear()
            f.TextBox1.Text = "?"
            Assert.Equal(reading, f.TextBox1.Text)
            f.ListView1.Items.Cast(Of ListViewItem)().First(Function(lv) lv.SubItems(2).Text <> reading).Selected = True
            f.TextBox1.Text = "?"
            Assert.Equal(reading, f.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LHidesAndShowsTheTable()
        Using f = Opened()
            ' Button3 toggles the height: 151 with the table hidden, 355 with it shown.
            f.Button3.PerformClick()
            Assert.Equal(151, f.Height)
            f.Button3.PerformClick()
            Assert.Equal(355, f.Height)
        End Using
    End Sub

    <Fact>
    Public Sub QuestionButtonShowsAbout()
        Using f = Opened(), closer As New Timer With {.Interval = 500}
            Dim shown As String = Nothing
            ' The click blocks while the box it opens is showing, so the timer closes that box
            ' from its message loop and first reads the box's private string fields.
            AddHandler closer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If box Is f Then Continue For
                        shown = String.Join(vbLf, box.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(box))))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            f.Button2.PerformClick()
            ' Fails if no other form opened before the click returned, since shown then stays
            ' Nothing.
            Assert.Contains("欢迎使用本程序", shown)
        End Using
    End Sub

    <Fact>
    Public Sub FirstRowIsAsked()
        Using f = Opened()
            ' Checks that row 0 comes up as a question within 5000 right answers.
            AnswerUntil(f, Function(lv) lv.Index = 0)
        End Using
    End Sub
End Class
