''' <summary>
''' Watches a camera image URL on a timer: it saves JPEG snapshots into a per-day folder, shows the
''' newest in PictureBox1, and rotates further snapshots through four thumbnail boxes that can be
''' clicked to bring a saved image back. Form1_Load reads intervals, folders, up to six named camera
''' URLs with their folders and file prefixes, and the last camera used from KY_CAME.DAT, and SAVE01
''' writes them back in the same 31-line order. Timer1_Tick counts ticks in D4 and D5 and calls
''' OOGAMEN and KOGAMEN when the counts reach the values in TextBox1 and TextBox2. Choosing a name
''' in ComboBox1 fills the URL, folder and prefix, and Byouga downloads at once. The routines share
''' the date parts DD1 to DD3 and the path fields, and report failures as Err_ codes in Label5
''' through On Error rather than throwing.
''' </summary>
Public Class Form1
#Region "時計表示"
    ''' <summary>
    ''' Writes the OLE Automation value of instance into Label1; no return value is set, so a caller
    ''' receives 0.
    ''' </summary>
    Public Function ToOADate() As Double
        Label1.Text = instance.ToOADate
    End Function
#End Region
#Region "定義宣言"
    ''' <summary>
    ''' Thumbnail slot for KOGAMEN, cycling 1 to 4 and reset to 0 after slot 4.
    ''' </summary>
    Dim D1%
    Dim D2
    Dim D3
    ''' <summary>
    ''' D4, D5 and D6 are tick counters for the main download, the thumbnail download and the clock
    ''' bar; they have no type, so they start as Nothing, which the first + 1 treats as 0.
    ''' </summary>
    Dim D4
    Dim D5
    Dim D6
    Private instance As System.DateTime
    Private returnValue As Double
    Dim A8%
    ''' <summary>
    ''' Year, zero-padded month and zero-padded day, joined into the day folder name; they are set
    ''' only in Form1_Load, so every save goes into the folder of the start day.
    ''' </summary>
    Dim DD1$, DD2$, DD3$
    ''' <summary>
    ''' Prefix plus timestamp of the image in each thumbnail box, without folder or extension.
    ''' </summary>
    Dim PIC5$, PIC2$, PIC3$, PIC4$
    ''' <summary>
    ''' FNAME1 is the thumbnail file, FNAME2 the main download, FNAME3 the file last shown in
    ''' PictureBox1, and FNAME6 the day folder.
    ''' </summary>
    Dim FNAME1$, FNAME2$, FNAME3$, FNAME4$, FNAME5$, FNAME6$, FNAME7$
    Dim OD1$, OD2$, OD3$, OD4$, OD5$
    ''' <summary>
    ''' Download URLs of the six cameras, matched by index to the names in URL11 to URL16.
    ''' </summary>
    Dim URL1$, URL2$, URL3$, URL4$, URL5$, URL6$
    ''' <summary>
    ''' URL11 to URL16 are the camera names listed in ComboBox1; URL17 to URL22 are the save folders
    ''' of the same cameras.
    ''' </summary>
    Dim URL11$, URL12$, URL13$, URL14$, URL15$, URL16$, URL17$, URL18$, URL19$, URL20$
    Dim URL21$, URL22$, URL23$, URL24$, URL25$, URL26$, URL27$, URL28$, URL29$, URL30$
    ''' <summary>
    ''' File name prefixes of the six cameras, used for TextBox7.
    ''' </summary>
    Dim URL31$, URL32$, URL33$, URL34$, URL35$, URL36$
#End Region
#Region "読み込み"
    ''' <summary>
    ''' Each call advances D1 before drawing, so successive calls fill PictureBox5, 4, 3, 2 and then
    ''' start over at 5.
    ''' </summary>
    Private Sub KOGAMEN()
        D1 = D1 + 1
        Dim timeStamp As String = Now.ToString("F").Replace(":", "_")
        ' Resume Next goes on past a failed download or drawing to L0, whose call shows a file
        ' saved under the same name by OOGAMEN, and may fail in turn without leaving the timer.
        On Error Resume Next
        ' The thumbnail is saved in the same day folder, under the same prefix and timestamp form
        ' as a main snapshot.
        FNAME1 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & TextBox7.Text & timeStamp & ".jpg"
        Dim objWCL As New System.Net.WebClient()
        objWCL.DownloadFile(TextBox3.Text, FNAME1)

        kogamenbyouga(D1, timeStamp)
L0:
        If Err.Number > 0 Then
            kogamenbyouga(D1, timeStamp)
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
        ' Resetting after slot 4 makes the next call's increment give 1 again.
        If D1 = 4 Then D1 = 0
    End Sub
    ''' <summary>
    ''' Loads FNAME1 into the box chosen by d1 (1 is PictureBox5, 2 is 4, 3 is 3, 4 is 2) and marks
    ''' it as newest with a red label and a FixedSingle border, resetting the other three to black
    ''' and Fixed3D; any other d1 changes nothing.
    ''' </summary>
    Public Sub kogamenbyouga(ByVal d1, ByVal timeStamp)
        If d1 = 1 Then
            PictureBox5.Image = Image.FromFile(FNAME1)
            Label5.Text = TimeString()
            ' The click handler later rebuilds the path from this name with the current TextBox4,
            ' so changing the folder afterwards makes a click look in the new folder.
            PIC5 = TextBox7.Text + timeStamp
            Label5.ForeColor = ForeColor.Red
            Label4.ForeColor = ForeColor.Black
            Label3.ForeColor = ForeColor.Black
            Label2.ForeColor = ForeColor.Black
            PictureBox5.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            PictureBox4.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox3.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox2.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        End If
        If d1 = 2 Then
            PictureBox4.Image = Image.FromFile(FNAME1)
            Label4.Text = TimeString()
            PIC4 = TextBox7.Text + timeStamp
            Label4.ForeColor = ForeColor.Red
            Label5.ForeColor = ForeColor.Black
            Label3.ForeColor = ForeColor.Black
            Label2.ForeColor = ForeColor.Black

            PictureBox4.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            PictureBox5.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox3.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox2.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        End If
        If d1 = 3 Then
            PictureBox3.Image = Image.FromFile(FNAME1)
            Label3.Text = TimeString()
            PIC3 = TextBox7.Text + timeStamp
            Label3.ForeColor = ForeColor.Red
            Label4.ForeColor = ForeColor.Black
            Label5.ForeColor = ForeColor.Black
            Label2.ForeColor = ForeColor.Black
            PictureBox3.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            PictureBox4.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox5.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox2.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        End If
        If d1 = 4 Then
            PictureBox2.Image = Image.FromFile(FNAME1)
            Label2.Text = TimeString()
            PIC2 = TextBox7.Text + timeStamp
            Label2.ForeColor = ForeColor.Red
            Label4.ForeColor = ForeColor.Black
            Label3.ForeColor = ForeColor.Black
            Label5.ForeColor = ForeColor.Black

            PictureBox2.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            PictureBox4.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox3.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            PictureBox5.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        End If
    End Sub
#End Region
#Region "タイマーー"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Maximum is set on every tick and Value is held to it, because a Value above Maximum
        ' throws when a box is cleared or lowered below the count. Val turns a non-number into 0.
        ProgressBar2.Maximum = Val(TextBox1.Text)
        ProgressBar3.Maximum = Val(TextBox2.Text)
        ' Example: with TextBox1 at 60, TextBox5 counts 59 down to 0, and on tick 60 OOGAMEN runs
        ' and D4 returns to 0. An empty or non-numeric box gives Val 0, so the test passes and a
        ' download runs on every tick.
        D4 = D4 + 1
        TextBox5.Text = Val(TextBox1.Text) - D4
        ProgressBar2.Value = Math.Min(D4, ProgressBar2.Maximum)

        If D4 >= Val(TextBox1.Text) Then
            OOGAMEN()
            D4 = 0
        End If
        ' The thumbnail countdown works the same way with TextBox2, TextBox6 and ProgressBar3.
        D5 = D5 + 1
        TextBox6.Text = Val(TextBox2.Text) - D5
        ProgressBar3.Value = Math.Min(D5, ProgressBar3.Maximum)

        If D5 >= Val(TextBox2.Text) Then
            D5 = 0
            KOGAMEN()
            Label6.Focus()
        End If
        D6 = D6 + 1
        ' ProgressBar1.Maximum is 21600, so at one tick per second D6 wraps after 6 hours, matching
        ' the 3h and 6h marks on Label9.
        If D6 > ProgressBar1.Maximum Then
            D6 = 0
        End If
        ' The reset above keeps D6 from 0 to Maximum, so this assignment stays within the bar's
        ' range.
        ProgressBar1.Value = D6
        Label1.Text = Now
    End Sub
#End Region
#Region "画面書く"
    ''' <summary>
    ''' On a failure, GoTo L0 skips the remaining steps, so PictureBox1 and FNAME3 keep the previous
    ''' image. Label6 has already been given the new timestamp.
    ''' </summary>
    Private Sub OOGAMEN()
        OD1 = OD1 + 1
        On Error GoTo L0
        Dim timeStamp As String = Now.ToString("F").Replace(":", "_")
        Label6.ForeColor = ForeColor.Blue
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        ' CreateDirectory does nothing when the folder exists; the folder must exist before
        ' DownloadFile, which cannot create it.
        System.IO.Directory.CreateDirectory(FNAME6)
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        System.IO.Directory.CreateDirectory(FNAME6)
        Label6.Text = timeStamp
        FNAME2 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & TextBox7.Text & timeStamp & ".jpg"
        Dim objWCL As New System.Net.WebClient()
        objWCL.DownloadFile(TextBox3.Text, FNAME2)
        PictureBox1.Image = Image.FromFile(FNAME2)
        ' FNAME3 follows the main picture, so the wallpaper click passes this file.
        FNAME3 = FNAME2
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
#End Region
#Region "再表示"
    ''' <summary>
    ''' Shows the saved snapshot behind PictureBox5 in the main box, with Label6 in dark red to tell
    ''' it from a live image in blue. Before any thumbnail exists, PIC5 is Nothing, the path ends in
    ''' \.jpg, and the load fails into Label5.
    ''' </summary>
    Private Sub PictureBox5_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        On Error GoTo L0
        FNAME3 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & PIC5 & ".jpg"
        PictureBox1.Image = Image.FromFile(FNAME3)
        Label6.ForeColor = ForeColor.DarkRed
        ' Label6 gets the last 19 characters of the stored name.
        Label6.Text = Microsoft.VisualBasic.Right(PIC5, 19)
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Same recall as the PictureBox5 handler, using PIC4.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        On Error GoTo L0
        FNAME3 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & PIC4 & ".jpg"
        PictureBox1.Image = Image.FromFile(FNAME3)
        Label6.ForeColor = ForeColor.DarkRed
        Label6.Text = Microsoft.VisualBasic.Right(PIC4, 19)
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Same recall, using PIC3.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        On Error GoTo L0
        FNAME3 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & PIC3 & ".jpg"
        PictureBox1.Image = Image.FromFile(FNAME3)
        Label6.ForeColor = ForeColor.DarkRed
        Label6.Text = Microsoft.VisualBasic.Right(PIC3, 19)
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Same recall, using PIC2.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        On Error GoTo L0
        FNAME3 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & PIC2 & ".jpg"
        PictureBox1.Image = Image.FromFile(FNAME3)
        Label6.ForeColor = ForeColor.DarkRed
        Label6.Text = Microsoft.VisualBasic.Right(PIC2, 19)
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
#End Region
#Region "　起動　"
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0
        Dim D As Date = Now
        ' Str puts a leading space before a positive number: month 7 gives " 7", which becomes
        ' "07", and 12 gives " 12", which becomes "12".
        DD1 = D.Year : DD2 = Str(D.Month)
        If Val(DD2) <= 9 Then DD2 = DD2.Replace(" ", "0") Else DD2 = DD2.Replace(" ", "")
        DD3 = Str(D.Day)
        If Val(DD3) <= 9 Then DD3 = DD3.Replace(" ", "0") Else DD3 = DD3.Replace(" ", "")
        ' File order is intervals, folder, six URLs, six names, six folders, six prefixes, last
        ' folder, last name, last URL, prefix. LineInput past the end fails and jumps to L0.
        FileOpen(1, "KY_CAME.DAT", OpenMode.Input)
        TextBox1.Text = LineInput(1)
        TextBox2.Text = LineInput(1)
        TextBox4.Text = LineInput(1)
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        System.IO.Directory.CreateDirectory(FNAME6)
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        System.IO.Directory.CreateDirectory(FNAME6)
        URL1 = LineInput(1)
        URL2 = LineInput(1)
        URL3 = LineInput(1)
        URL4 = LineInput(1)
        URL5 = LineInput(1)
        URL6 = LineInput(1)
        URL11 = LineInput(1)
        URL12 = LineInput(1)
        URL13 = LineInput(1)
        URL14 = LineInput(1)
        URL15 = LineInput(1)
        URL16 = LineInput(1)
        URL17 = LineInput(1)
        URL18 = LineInput(1)
        URL19 = LineInput(1)
        URL20 = LineInput(1)
        URL21 = LineInput(1)
        URL22 = LineInput(1)
        URL31 = LineInput(1)
        URL32 = LineInput(1)
        URL33 = LineInput(1)
        URL34 = LineInput(1)
        URL35 = LineInput(1)
        URL36 = LineInput(1)
        URL23 = LineInput(1)
        URL24 = LineInput(1)
        URL25 = LineInput(1)
        TextBox7.Text = LineInput(1)
        TextBox4.Text = URL23
        ComboBox1.Text = URL24
        TextBox3.Text = URL25
        FileClose(1)
        ' The list is filled only after every read succeeds; a failure earlier leaves ComboBox1
        ' empty.
        ComboBox1.Items.Add(URL11)
        ComboBox1.Items.Add(URL12)
        ComboBox1.Items.Add(URL13)
        ComboBox1.Items.Add(URL14)
        ComboBox1.Items.Add(URL15)
        ComboBox1.Items.Add(URL16)
L0:
        If Err.Number > 0 Then
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Err_" & Err.Number
        End If
        Err.Clear()
        ' Closes file 1 again for the case where a read failed before the first FileClose.
        FileClose(1)
        ' Byouga runs even after a load failure, so an unusable setting shows its prompt at start.
        Byouga()
    End Sub
#End Region
#Region "エンタキー"
    ''' <summary>
    ''' Enter moves focus from TextBox5 to TextBox6, then to TextBox4, then to ComboBox1; Handled
    ''' stops the key from being passed on as input.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TextBox6.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            TextBox4.Focus()
        End If
    End Sub
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            ComboBox1.Focus()
        End If
    End Sub
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo L0
        FNAME5 = TextBox4.Text & "\KYBAK*.jpg"
L0:
        Err.Clear()
    End Sub
#End Region
#Region "エンタキーリターン"
    ''' <summary>
    ''' Enter in the combo looks up the typed name, downloads at once and moves focus to Label1.
    ''' </summary>
    Private Sub combobox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            ' Only the first test clears the URL on no match; the later tests override, so if two
            ' names are the same, the later one's URL wins.
            If ComboBox1.Text = URL11 Then TextBox3.Text = URL1 Else TextBox3.Text = ""
            If ComboBox1.Text = URL12 Then TextBox3.Text = URL2
            If ComboBox1.Text = URL13 Then TextBox3.Text = URL3
            If ComboBox1.Text = URL14 Then TextBox3.Text = URL4
            If ComboBox1.Text = URL15 Then TextBox3.Text = URL5
            If ComboBox1.Text = URL16 Then TextBox3.Text = URL6
            Byouga()
            Label1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Makes the day folder, looks up the URL for the current name, downloads one snapshot into
    ''' PictureBox1 and records it in FNAME3. An empty TextBox4 makes the path start with a
    ''' backslash, which is the root of the current drive.
    ''' </summary>
    Public Sub Byouga()
        On Error GoTo L0
        ' Now is read once, so the folder and file name use the same instant.
        Dim D As Date = Now
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        System.IO.Directory.CreateDirectory(FNAME6)
        FNAME6 = TextBox4.Text + "\" + DD1 + DD2 + DD3
        System.IO.Directory.CreateDirectory(FNAME6)
        ' As in the key handler, an unknown name leaves the URL empty and brings the prompt.
        If ComboBox1.Text = URL11 Then TextBox3.Text = URL1 Else TextBox3.Text = ""
        If ComboBox1.Text = URL12 Then TextBox3.Text = URL2
        If ComboBox1.Text = URL13 Then TextBox3.Text = URL3
        If ComboBox1.Text = URL14 Then TextBox3.Text = URL4
        If ComboBox1.Text = URL15 Then TextBox3.Text = URL5
        If ComboBox1.Text = URL16 Then TextBox3.Text = URL6
        Dim timeStamp As String = D.ToString("F").Replace(":", "_")
        FNAME2 = TextBox4.Text & "\" & DD1 & DD2 & DD3 & "\" & TextBox7.Text & timeStamp & ".jpg"
        Label6.ForeColor = ForeColor.Blue
        Label6.Text = timeStamp
        Dim objWCL As New System.Net.WebClient()
        objWCL.DownloadFile(TextBox3.Text, FNAME2)
        PictureBox1.Image = Image.FromFile(FNAME2)
        FNAME3 = FNAME2
L0:
        If Err.Number > 0 Then
            ' Any failure (folder, lookup, download or image load) shows the prompt asking whether
            ' the settings are right, and puts the Byo Err_ code in Label5.
            MessageBox.Show("設定の入力は正しいですか？")
            Label5.ForeColor = ForeColor.Red
            Label5.Text = "Byo Err_" & Err.Number
        End If
        Err.Clear()
    End Sub
#End Region
#Region "終了処理"
    Public Sub SAVE01()
        ' Reading the file again first keeps the intervals and the camera lists as stored. Only
        ' the folder, last camera, URL and prefix come from the screen. Opening for Output then
        ' rewrites the whole file. A missing file or line leaves the value already held.
        On Error Resume Next
        FileOpen(1, "KY_CAME.DAT", OpenMode.Input)
        TextBox1.Text = LineInput(1)
        TextBox2.Text = LineInput(1)
        URL23 = LineInput(1)
        URL1 = LineInput(1)
        URL2 = LineInput(1)
        URL3 = LineInput(1)
        URL4 = LineInput(1)
        URL5 = LineInput(1)
        URL6 = LineInput(1)
        URL11 = LineInput(1)
        URL12 = LineInput(1)
        URL13 = LineInput(1)
        URL14 = LineInput(1)
        URL15 = LineInput(1)
        URL16 = LineInput(1)
        URL17 = LineInput(1)
        URL18 = LineInput(1)
        URL19 = LineInput(1)
        URL20 = LineInput(1)
        URL21 = LineInput(1)
        URL22 = LineInput(1)
        URL31 = LineInput(1)
        URL32 = LineInput(1)
        URL33 = LineInput(1)
        URL34 = LineInput(1)
        URL35 = LineInput(1)
        URL36 = LineInput(1)
        FileClose(1)
        ' From here on, errors are no longer suppressed: a failure to open or write the file
        ' throws to the caller.
        On Error GoTo 0
        ' Output mode empties the file first, so all 31 lines must be written again.
        FileOpen(1, "KY_CAME.DAT", OpenMode.Output)
        PrintLine(1, TextBox1.Text)
        PrintLine(1, TextBox2.Text)
        PrintLine(1, TextBox4.Text)
        PrintLine(1, URL1)
        PrintLine(1, URL2)
        PrintLine(1, URL3)
        PrintLine(1, URL4)
        PrintLine(1, URL5)
        PrintLine(1, URL6)
        PrintLine(1, URL11)
        PrintLine(1, URL12)
        PrintLine(1, URL13)
        PrintLine(1, URL14)
        PrintLine(1, URL15)
        PrintLine(1, URL16)
        PrintLine(1, URL17)
        PrintLine(1, URL18)
        PrintLine(1, URL19)
        PrintLine(1, URL20)
        PrintLine(1, URL21)
        PrintLine(1, URL22)
        PrintLine(1, URL31)
        PrintLine(1, URL32)
        PrintLine(1, URL33)
        PrintLine(1, URL34)
        PrintLine(1, URL35)
        PrintLine(1, URL36)
        ' The last four lines fill URL23, URL24, URL25 and TextBox7 on the next load, so the
        ' current folder, camera name, URL and prefix are restored.
        PrintLine(1, TextBox4.Text)
        PrintLine(1, ComboBox1.Text)
        PrintLine(1, TextBox3.Text)
        PrintLine(1, TextBox7.Text)
        FileClose(1)
    End Sub
#End Region
#Region "終了"
    ''' <summary>
    ''' Settings are saved before closing; if SAVE01 throws, the exception leaves this handler and
    ''' Close is never reached.
    ''' </summary>
    Private Sub 終了EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了EToolStripMenuItem.Click
        SAVE01()
        Me.Close()
    End Sub
#End Region
#Region "設定"
    ''' <summary>
    ''' Form2 is shown modelessly, so the timer keeps running and this form keeps its loaded URL
    ''' lists.
    ''' </summary>
    Private Sub URL編集EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles URL編集EToolStripMenuItem.Click
        Dim frmSettings As New Form2()
        frmSettings.Show()
    End Sub
#End Region
#Region "消去"
    Private Sub URL削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("登録ＵＲＬを全て削除します。")
        Kill("KYURL.TXT")
    End Sub
#End Region
#Region "再描画"
    ''' <summary>
    ''' Reloads the URL and folder for the current name, keeping the prefix, then downloads through
    ''' Byouga. With no match, the URL is cleared but TextBox4 keeps its folder.
    ''' </summary>
    Private Sub 再描画ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 再描画ToolStripMenuItem.Click
        If ComboBox1.Text = URL11 Then
            TextBox3.Text = URL1
            TextBox4.Text = URL17
        Else
            TextBox3.Text = ""
        End If
        If ComboBox1.Text = URL12 Then
            TextBox3.Text = URL2
            TextBox4.Text = URL18
        End If
        If ComboBox1.Text = URL13 Then
            TextBox3.Text = URL3
            TextBox4.Text = URL19
        End If
        If ComboBox1.Text = URL14 Then
            TextBox3.Text = URL4
            TextBox4.Text = URL20
        End If
        If ComboBox1.Text = URL15 Then
            TextBox3.Text = URL5
            TextBox4.Text = URL21
        End If
        If ComboBox1.Text = URL16 Then
            TextBox3.Text = URL6
            TextBox4.Text = URL22
        End If
        Byouga()
    End Sub
#End Region
#Region "ヘルプ"
    ''' <summary>
    ''' A new unparented Control serves as the help parent, and the .chm name is resolved relative
    ''' to the working directory.
    ''' </summary>
    Private Sub ヘルプToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプToolStripMenuItem.Click
        Dim ctrlDesc As New Control()
        Help.ShowHelp(ctrlDesc, "ＫＹ監視ヘルプ.chm")
    End Sub
#End Region
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#Region "コンボボックス"
    ''' <summary>
    ''' Selecting a camera fills URL, folder and prefix but does not download; the Enter key or the
    ''' redraw menu does that. With no match, the URL and folder are cleared and the prefix becomes
    ''' LIVE.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = URL11 Then
            TextBox3.Text = URL1
            TextBox4.Text = URL17
            TextBox7.Text = URL31
        Else
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox7.Text = "LIVE"
        End If
        If ComboBox1.Text = URL12 Then
            TextBox3.Text = URL2
            TextBox4.Text = URL18
            TextBox7.Text = URL32
        End If
        If ComboBox1.Text = URL13 Then
            TextBox3.Text = URL3
            TextBox4.Text = URL19
            TextBox7.Text = URL33
        End If
        If ComboBox1.Text = URL14 Then
            TextBox3.Text = URL4
            TextBox4.Text = URL20
            TextBox7.Text = URL34
        End If
        If ComboBox1.Text = URL15 Then
            TextBox3.Text = URL5
            TextBox4.Text = URL21
            TextBox7.Text = URL35
        End If
        If ComboBox1.Text = URL16 Then
            TextBox3.Text = URL6
            TextBox4.Text = URL22
            TextBox7.Text = URL36
        End If
    End Sub
#End Region
#Region "壁紙"
    ''' <summary>
    ''' The path of the image last shown in the main box is written as the only line of
    ''' KY_MAKE2.DAT, on file number 2 so it cannot clash with the settings file's number 1. The
    ''' file is closed before Form3 is shown.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim frmWallpaper As New Form3()
        FileOpen(2, "KY_MAKE2.DAT", OpenMode.Output)
        PrintLine(2, FNAME3)
        FileClose(2)
        frmWallpaper.Show()
    End Sub
#End Region
#Region "プログレス"
    Private Sub ProgressBar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar3.Click

    End Sub
#End Region
#Region "バージョン"
    ''' <summary>
    ''' Form4 is opened modelessly, and a new instance is created on each click.
    ''' </summary>
    Private Sub バージョンToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョンToolStripMenuItem1.Click
        Dim frmVersion As New Form4()
        frmVersion.Show()
    End Sub
#End Region
End Class
