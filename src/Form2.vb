Public Class Form2
    Dim URL23$, URL24$, URL25$, URL26$
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KY_CAME.DAT is read in the order of Form1_Load: the two intervals and the folder, then
        ' the six URLs, names, folders and prefixes, one grid column each, then the last folder,
        ' camera name, URL and prefix, which are only kept for the save. A missing file or line
        ' leaves the rest empty.
        DataGridView1.Rows.Add(6)
        On Error GoTo L0
        FileOpen(1, "KY_CAME.DAT", OpenMode.Input)
        TextBox1.Text = LineInput(1)
        TextBox2.Text = LineInput(1)
        TextBox3.Text = LineInput(1)
        For C = 0 To 3
            For R = 0 To 5
                DataGridView1(C, R).Value = LineInput(1)
            Next
        Next
        URL23 = LineInput(1)
        URL24 = LineInput(1)
        URL25 = LineInput(1)
        URL26 = LineInput(1)
L0:
        Err.Clear()
        FileClose(1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Written back in the order that Form1_Load reads.
        FileOpen(1, "KY_CAME.DAT", OpenMode.Output)
        PrintLine(1, TextBox1.Text)
        PrintLine(1, TextBox2.Text)
        PrintLine(1, TextBox3.Text)
        For C = 0 To 3
            For R = 0 To 5
                PrintLine(1, CStr(DataGridView1(C, R).Value))
            Next
        Next
        PrintLine(1, URL23)
        PrintLine(1, URL24)
        PrintLine(1, URL25)
        PrintLine(1, URL26)
        FileClose(1)
        Me.Close()
    End Sub
End Class
