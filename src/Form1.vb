''' <summary>
''' A kana quiz: on load, each kept line of dat.txt beside the executable goes both into dat and,
''' split on tabs, into a ListView row. rd then picks a random row, stores its three fields and
''' shows the first or the second in Label1, depending on RadioButton1. Button1 checks the typed
''' text against the third field: a match asks a new row, anything else shows a red mark. dat and
''' ListView1 must stay in the same order, since rd uses one index for both.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds each kept line in file order, whole and unsplit, so rd can split the line again for
    ''' the chosen row.
    ''' </summary>
    Dim dat As New ArrayList
    Dim hiragana As String
    Dim katakana As String
    ''' <summary>
    ''' Expected answer for the row shown; rd sets it, and Button1_Click and the "?" shortcut read
    ''' it.
    ''' </summary>
    Dim reading As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Select(TextBox1.TextLength, 0)
        For Each s As String In System.IO.File.ReadAllLines(Application.StartupPath & "\dat.txt")
            ' Skips comment lines, blank lines and lines starting with a space.
            If s.StartsWith("//") Or s = "" Or s.StartsWith(" ") Then
                Continue For
            Else
                dat.Add(s)
                Dim lv As New ListViewItem
                ' Each kept line needs at least three tab-separated fields: hiragana, katakana,
                ' reading.
                lv.Text = Split(s, vbTab)(0)
                lv.SubItems.Add(Split(s, vbTab)(1))
                lv.SubItems.Add(Split(s, vbTab)(2))
                Me.ListView1.Items.Add(lv)
            End If
        Next
        ' Asks the first question, so dat.txt needs at least one kept line or dat(0) in rd fails.
        rd()

    End Sub
    Sub rd()
        Dim rnd As New Random
        ' Picks an index from 0 to dat.Count - 1, so every row can be asked.
        Dim num As Integer = rnd.Next(0, dat.Count)
        Dim line As String = dat(num)
        ListView1.SelectedItems.Clear()
        ' ListView rows were added in the same loop as dat, so num indexes the same entry in both.
        ListView1.Items(num).Selected = True
        hiragana = Split(line, vbTab)(0)
        katakana = Split(line, vbTab)(1)
        reading = Split(line, vbTab)(2)
        If RadioButton1.Checked = True Then
            Label1.Text = hiragana
        Else
            Label1.Text = katakana
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Whole-text match first; a slashed reading such as "a/b" is then also accepted as "a" or
        ' "b", but only its first two parts are checked, so "c" in "a/b/c" is refused.
        If TextBox1.Text = reading Then
            Me.Refresh()
            Label2.Text = ""
            rd()
        ElseIf reading.Contains("/") Then
            If TextBox1.Text = Split(reading, "/")(0) Then
                Me.Refresh()
                Label2.Text = ""
                rd()
            ElseIf TextBox1.Text = Split(reading, "/")(1) Then
                Me.Refresh()
                Label2.Text = ""
                rd()
            Else
                Label2.Text = "×"
                Label2.ForeColor = Color.Red
                Me.Refresh()

            End If
        Else
            Label2.Text = "×"
            Label2.ForeColor = Color.Red
            Me.Refresh()

        End If
        ' Runs after every check, right or wrong; the TextChanged it raises sees "", which matches
        ' no shortcut.
        TextBox1.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("                                  欢迎使用本程序" & vbCrLf & "===========================================" & vbCrLf & "本程序由SampleAuthor开发，bug反馈到author@mail.example，" & vbCrLf & _
               "本软件将在http://updates.example更新————2015/7/19")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' 151 hides the table below the quiz; 355 shows it.
        If Me.Height = 151 Then
            Me.Height = 355
        Else
            Me.Height = 151
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' Setting Checked in the designer raises this before Load fills the list.
        If ListView1.Items.Count > 0 Then
            ' Switching mode raises both radio handlers, one for the button losing its check, so
            ' rd runs twice and the second pick is the one shown.
            Me.Refresh()
            Label2.Text = ""
            rd()
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If ListView1.Items.Count > 0 Then
            Me.Refresh()
            Label2.Text = ""
            rd()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Shortcuts act only when the box holds exactly that text: "?" fills in the answer, while
        ' "1" and "2" set the mode, whose CheckedChanged handler then draws a new row.
        Select Case TextBox1.Text
            Case "?"
                TextBox1.Text = reading
                TextBox1.Select(TextBox1.TextLength, 0)
            Case "1"
                RadioButton1.Checked = True
                TextBox1.Text = ""
            Case "2"
                RadioButton2.Checked = True
                TextBox1.Text = ""
        End Select
        ' Keeps the caret at the end after any change, including the ones made by this handler.
        TextBox1.Select(TextBox1.TextLength, 0)
    End Sub
End Class
