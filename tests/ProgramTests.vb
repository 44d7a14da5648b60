' Each use of the program, through Form1 as My.Application starts it, with a KY_CAME.DAT of
' the test's own in a new current folder and the camera stand-in of stubs/ on this machine.
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Shared, so the server starts once when the class is first used and every test reuses it. The
    ''' value is the base address without a trailing slash, and the tests append a path such as
    ''' /cam2.jpg.
    ''' </summary>
    Private Shared ReadOnly Camera As String = StartCamera()
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random folder under the
    ''' temp path, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Private Shared Function FreePort() As Integer
        ' Binding to port 0 lets the system pick an unused port. It is only known after Start, and
        ' Stop frees it again for the caller to use.
        Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Private Shared Function StartCamera() As String
        Dim port = FreePort()
        ' A background thread, so the endless accept loop in CameraStub.Main does not keep the
        ' test process alive once the tests end.
        Dim serving As New Threading.Thread(Sub() CameraStub.Main({port.ToString()})) With {.IsBackground = True}
        serving.Start()
        Dim address = "http://127.0.0.1:" & port
        ' Polls up to 50 times, 100 ms apart (about five seconds), until one GET succeeds. Any
        ' path is answered, so /ready is only a probe.
        For tries = 1 To 50
            Try
                Call New System.Net.WebClient().DownloadData(address & "/ready")
                Exit For
            Catch ex As System.Net.WebException
                ' A refused connection before the listener starts shows up as a WebException, so
                ' the loop waits and tries again. After 50 failures the address is returned
                ' anyway.
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return address
    End Function

    ''' <summary>
    ''' A port that FreePort found free, with nothing started on it, so downloads from this address
    ''' fail to connect.
    ''' </summary>
    Private Shared ReadOnly DeadCamera As String = "http://127.0.0.1:" & FreePort() & "/cam.jpg"

    ' The 31 lines of KY_CAME.DAT in Form1_Load's order; the last camera used is CAM2.
    Private Shared Function Settings(ByVal main$, ByVal thumbs$) As String()
        ' Entries 0 to 2 are the main interval, the thumbnail interval and the day folder.
        Dim lines As New List(Of String) From {main, thumbs, "DAY"}
        ' Each template is expanded for cameras 1 to 6, field by field, to match Form2's
        ' column-outer loop. URLs are entries 3 to 8, names 9 to 14, folders 15 to 20 and prefixes
        ' 21 to 26. For example, camera 5's URL is entry 7 and its name is entry 13.
        For Each part In {Camera & "/cam{0}.jpg", "CAM{0}", "SHOTS{0}", "P{0}_"}
            For i = 1 To 6
                lines.Add(String.Format(part, i))
            Next
        Next
        ' Entries 27 to 30 hold the last camera's folder, name, URL and prefix, for 31 entries in
        ' all.
        lines.AddRange({"SHOTS", "CAM2", Camera & "/cam2.jpg", "P2_"})
        Return lines.ToArray()
    End Function

    Private Function Start(Optional ByVal main$ = "100", Optional ByVal thumbs$ = "100") As Form1
        Directory.CreateDirectory(Folder)
        ' Form1 and Form2 open KY_CAME.DAT by a relative name, so the current folder decides which
        ' file they read and write.
        Environment.CurrentDirectory = Folder
        ' Passing Nothing for main writes no file, so the form starts without settings.
        If main IsNot Nothing Then File.WriteAllLines("KY_CAME.DAT", Settings(main, thumbs))
        Start = New Form1()
        Start.Show()
    End Function

    ' Where a capture named name lies: the folder shown, the day folder and name.jpg.
    Private Shared Function Saved(ByVal f As Form1, ByVal name$) As String
        ' Relative folders such as SHOTS2 resolve against the test's current folder.
        Return f.TextBox4.Text & "\" & Now.ToString("yyyyMMdd") & "\" & name & ".jpg"
    End Function

    ' Raises an event of a control or timer as Windows Forms does, through its On method.
    Private Shared Sub Raise(ByVal target As Object, ByVal method$, Optional ByVal e As EventArgs = Nothing)
        ' Searches with NonPublic so the protected OnX method inherited from the control or Timer
        ' class is found. Omitting e passes EventArgs.Empty, so OnKeyPress needs its own
        ' KeyPressEventArgs.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Enter() As KeyPressEventArgs
        ' The carriage return character is what KeyPress receives for the Enter key.
        Return New KeyPressEventArgs(ChrW(Keys.Return))
    End Function

    ' Runs action and closes the modal prompt that it brings; tells whether one came.
    Private Shared Function Prompted(ByVal action As Action) As Boolean
        Dim shown = False
        ' A Windows Forms timer ticks only while a message loop runs. While action is blocked
        ' inside a modal prompt, that prompt's own loop drives the ticks that close it.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Modal).ToList()
                                        ' The closure sets the flag that the function returns once
                                        ' action comes back.
                                        shown = True
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Also closes Form2, Form3 and Form4 if a test left them open.
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        ' The current folder is moved out first, so the test folder is not in use when it is
        ' deleted.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub Start_ReadsSettingsAndShowsTheFirstSnapshot()
        Dim f = Start()
        Assert.Equal({"CAM1", "CAM2", "CAM3", "CAM4", "CAM5", "CAM6"}, f.ComboBox1.Items.Cast(Of String)())
        ' TextBox4 shows the last camera's folder, entry 27, not the camera's own folder.
        Assert.Equal({"100", "SHOTS", "CAM2", Camera & "/cam2.jpg", "P2_"}, {f.TextBox1.Text, f.TextBox4.Text, f.ComboBox1.Text, f.TextBox3.Text, f.TextBox7.Text})
        ' The day folder from entry 2 gets a subfolder for today when the form starts.
        Assert.True(Directory.Exists("DAY\" & Now.ToString("yyyyMMdd")))
        Assert.NotNull(f.PictureBox1.Image)
        ' Label6 holds the part of the file name after the prefix.
        Assert.True(File.Exists(Saved(f, "P2_" & f.Label6.Text)))
    End Sub

    <Fact>
    Public Sub Start_WithoutSettingsKeepsTheDefaultsAndPrompts()
        Dim f As Form1 = Nothing
        Assert.True(Prompted(Sub() f = Start(Nothing)))
        ' The defaults stay in place because loading stops at the missing file.
        Assert.Equal({"60", "C:\TMP", ""}, {f.TextBox1.Text, f.TextBox4.Text, f.TextBox3.Text})
        Assert.StartsWith("Byo Err_", f.Label5.Text)
    End Sub

    <Fact>
    Public Sub MainCapture_SavesAndShowsEachInterval_AndGoesOnAfterAnUnreachableCamera()
        ' With a main interval of 2, the first tick only counts and the second captures.
        Dim f = Start("2")
        Dim first = f.PictureBox1.Image
        Raise(f.Timer1, "OnTick")
        Assert.Equal({"1", "1"}, {f.TextBox5.Text, f.ProgressBar2.Value.ToString()})
        Assert.Same(first, f.PictureBox1.Image)
        Raise(f.Timer1, "OnTick")
        Assert.Equal(2, f.ProgressBar2.Value)
        Assert.NotSame(first, f.PictureBox1.Image)
        Assert.True(File.Exists(Saved(f, "P2_" & f.Label6.Text)))

        f.TextBox3.Text = DeadCamera
        ' Two ticks reach the interval again, this time against the camera that cannot be reached.
        Raise(f.Timer1, "OnTick")
        Raise(f.Timer1, "OnTick")
        Assert.StartsWith("Err_", f.Label5.Text)
        Dim shown = f.PictureBox1.Image
        f.TextBox3.Text = Camera & "/cam2.jpg"
        Raise(f.Timer1, "OnTick")
        Raise(f.Timer1, "OnTick")
        Assert.NotSame(shown, f.PictureBox1.Image)

        ' Intervals cleared or lowered below the count while running capture at the next tick.
        f.TextBox1.Text = ""
        f.TextBox2.Text = "1"
        shown = f.PictureBox1.Image
        Raise(f.Timer1, "OnTick")
        Assert.NotSame(shown, f.PictureBox1.Image)
        Assert.NotNull(f.PictureBox5.Image)
    End Sub

    <Fact>
    Public Sub ThumbnailCapture_FillsTheSlotsInTurnAndMarksTheNewest()
        ' A thumbnail interval of 1 makes every tick fill a slot.
        Dim f = Start(, "1")
        Dim boxes = {f.PictureBox5, f.PictureBox4, f.PictureBox3, f.PictureBox2}
        Dim labels = {f.Label5, f.Label4, f.Label3, f.Label2}
        For tick = 0 To 4
            Raise(f.Timer1, "OnTick")
            ' Slots go PictureBox5, 4, 3, 2, so the fifth tick wraps back to PictureBox5.
            Dim slot = tick Mod 4
            Assert.NotNull(boxes(slot).Image)
            For other = 0 To 3
                ' Only the newest slot has a single border and a red label; the others go back to
                ' 3D borders and black labels.
                Assert.Equal(If(other = slot, BorderStyle.FixedSingle, BorderStyle.Fixed3D), boxes(other).BorderStyle)
                Assert.Equal(If(other = slot, Color.Red, Color.Black), labels(other).ForeColor)
            Next
        Next
        ' After five ticks, the thumbnail counter shows 0, ProgressBar3 shows 1 and ProgressBar1
        ' shows 5.
        Assert.Equal({"0", "1", "5"}, {f.TextBox6.Text, f.ProgressBar3.Value.ToString(), f.ProgressBar1.Value.ToString()})
        Assert.True(Date.TryParse(f.Label1.Text, Nothing))
    End Sub

    <Fact>
    Public Sub ThumbnailCapture_GoesOnAfterAnUnreachableCamera()
        Dim f = Start(, "1")
        Raise(f.Timer1, "OnTick")
        f.TextBox3.Text = DeadCamera
        For tick = 2 To 4
            Raise(f.Timer1, "OnTick")
            Assert.StartsWith("Err_", f.Label5.Text)
            Assert.Equal(Color.Red, f.Label5.ForeColor)
        Next
        Dim shown = f.PictureBox5.Image
        f.TextBox3.Text = Camera & "/cam2.jpg"
        ' The fifth tick wraps back to PictureBox5 with the camera reachable again, which clears
        ' the error in Label5.
        Raise(f.Timer1, "OnTick")
        Assert.NotSame(shown, f.PictureBox5.Image)
        Assert.False(f.Label5.Text.StartsWith("Err_"))
    End Sub

    <Fact>
    Public Sub ThumbnailClick_ShowsThatSnapshotLarge()
        Dim f = Start(, "1")
        ' Clicking a slot that has never been filled reports Err_ in Label5.
        Raise(f.PictureBox2, "OnClick")
        Assert.StartsWith("Err_", f.Label5.Text)
        Raise(f.Timer1, "OnTick")
        Dim large = f.PictureBox1.Image
        Raise(f.PictureBox5, "OnClick")
        Assert.NotSame(large, f.PictureBox1.Image)
        Assert.Equal(Color.DarkRed, f.Label6.ForeColor)
        Assert.Equal(19, f.Label6.Text.Length)
        ' The 19-character name matches exactly one saved capture, anywhere under the test folder.
        Assert.Single(Directory.GetFiles(".", "*" & f.Label6.Text & ".jpg", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub ChooseCamera_FillsItsSettings_AndEnterDownloadsAtOnce()
        Dim f = Start()
        ' Selecting index 2 copies camera 3's URL, folder and prefix from its column.
        f.ComboBox1.SelectedIndex = 2
        Assert.Equal({Camera & "/cam3.jpg", "SHOTS3", "P3_"}, {f.TextBox3.Text, f.TextBox4.Text, f.TextBox7.Text})
        Raise(f.ComboBox1, "OnKeyPress", Enter())
        Assert.True(File.Exists(Saved(f, "P3_" & f.Label6.Text)))

        f.ComboBox1.Text = "CAM9"
        ' A name that is not in the list brings a prompt, empties the URL and marks Label5 with
        ' Byo Err_.
        Assert.True(Prompted(Sub() Raise(f.ComboBox1, "OnKeyPress", Enter())))
        Assert.Equal("", f.TextBox3.Text)
        Assert.StartsWith("Byo Err_", f.Label5.Text)
    End Sub

    <Fact>
    Public Sub EnterMovesTheFocusOn()
        Dim f = Start()
        For Each pair In {({f.TextBox5, f.TextBox6}), ({f.TextBox6, f.TextBox4}), ({f.TextBox4, f.ComboBox1})}
            Dim key = Enter()
            Raise(pair(0), "OnKeyPress", key)
            ' Handled is set, so the Enter key does nothing else after the focus moves.
            Assert.True(key.Handled)
            Assert.Same(pair(1), f.ActiveControl)
        Next
    End Sub

    <Fact>
    Public Sub Redraw_RestoresTheCameraAndDownloads()
        Dim f = Start()
        f.TextBox3.Text = DeadCamera
        f.TextBox4.Text = "ELSEWHERE"
        ' The menu item puts back the URL and folder saved for the last camera, CAM2, and
        ' downloads at once.
        f.再描画ToolStripMenuItem.PerformClick()
        Assert.Equal({Camera & "/cam2.jpg", "SHOTS2"}, {f.TextBox3.Text, f.TextBox4.Text})
        Assert.True(File.Exists(Saved(f, "P2_" & f.Label6.Text)))
    End Sub

    <Fact>
    Public Sub Exit_SavesTheScreenAndTheNextStartShowsIt()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 3
        ' TextBox1 is not saved on exit, because entry 0 stays 100 below.
        f.TextBox1.Text = "7"
        f.終了EToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Dim stored = Settings("100", "100")
        ' The day-folder entry is overwritten with the folder shown, SHOTS4.
        stored(2) = "SHOTS4"
        stored(27) = "SHOTS4" : stored(28) = "CAM4" : stored(29) = Camera & "/cam4.jpg" : stored(30) = "P4_"
        Assert.Equal(stored, File.ReadAllLines("KY_CAME.DAT"))

        f = New Form1()
        f.Show()
        Assert.Equal({"100", "SHOTS4", "CAM4", Camera & "/cam4.jpg", "P4_"}, {f.TextBox1.Text, f.TextBox4.Text, f.ComboBox1.Text, f.TextBox3.Text, f.TextBox7.Text})

        ' A short file keeps what the start read for the lines it lacks.
        File.WriteAllLines("KY_CAME.DAT", stored.Take(3))
        ' Exit writes back everything read at start-up, so the file has all 31 entries again.
        f.終了EToolStripMenuItem.PerformClick()
        Assert.Equal(stored, File.ReadAllLines("KY_CAME.DAT"))
    End Sub

    <Fact>
    Public Sub Settings_ShowsAndSavesKY_CAME()
        Dim f = Start()
        f.URL編集EToolStripMenuItem.PerformClick()
        Dim editor = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal({"100", "100", "DAY"}, {editor.TextBox1.Text, editor.TextBox2.Text, editor.TextBox3.Text})
        Assert.Equal({Camera & "/cam5.jpg", "CAM5", "SHOTS5", "P5_"}, Enumerable.Range(0, 4).Select(Function(column) editor.DataGridView1(column, 4).Value))
        ' Row 4 holds camera 5, so these edits become entries 7 and 13.
        editor.DataGridView1(0, 4).Value = Camera & "/new5.jpg"
        editor.DataGridView1(1, 4).Value = "NEW5"
        editor.Button1.PerformClick()
        Assert.True(editor.IsDisposed)
        Dim stored = Settings("100", "100")
        stored(7) = Camera & "/new5.jpg"
        stored(13) = "NEW5"
        Assert.Equal(stored, File.ReadAllLines("KY_CAME.DAT"))

        f.終了EToolStripMenuItem.PerformClick()
        f = New Form1()
        f.Show()
        Assert.Contains("NEW5", f.ComboBox1.Items.Cast(Of String)())
        f.ComboBox1.SelectedIndex = 4
        Assert.Equal(Camera & "/new5.jpg", f.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub Settings_WithoutKY_CAMEOpensEmptyAndSavingCreatesIt()
        Dim f = Start()
        File.Delete("KY_CAME.DAT")
        f.URL編集EToolStripMenuItem.PerformClick()
        Dim editor = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("", editor.TextBox1.Text)
        ' With no file to read, the grid cells stay Nothing. The save writes them as empty lines,
        ' so the file still has 31 entries.
        Assert.Null(editor.DataGridView1(0, 0).Value)
        editor.Button1.PerformClick()
        Assert.Equal(31, File.ReadAllLines("KY_CAME.DAT").Length)
    End Sub

    <Fact>
    Public Sub Enlarge_ShowsTheLargePictureZoomed()
        Dim f = Start()
        Raise(f.PictureBox1, "OnClick")
        ' The click writes the capture's full path as the first line of KY_MAKE2.DAT, and Form3
        ' shows the picture from it.
        Assert.Equal(Saved(f, "P2_" & f.Label6.Text), File.ReadAllLines("KY_MAKE2.DAT")(0))
        Dim zoom = Application.OpenForms.OfType(Of Form3)().Single()
        Assert.NotNull(zoom.PictureBox1.Image)
        zoom.Width = 700
        ' The picture box keeps its width one pixel less than the form's.
        Assert.Equal(699, zoom.PictureBox1.Width)
    End Sub

    <Fact>
    Public Sub Enlarge_WithNoPictureYetStaysEmpty()
        Dim f As Form1 = Nothing
        Prompted(Sub() f = Start(Nothing))
        Raise(f.PictureBox1, "OnClick")
        ' Without settings there is no capture, yet Form3 still opens, only with an empty picture.
        Assert.Null(Application.OpenForms.OfType(Of Form3)().Single().PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub Help_HandsTheHelpFileBesideTheProgram()
        Dim f = Start()
        ' Mono has no viewer for it and says so in a message box.
        Prompted(Sub() f.ヘルプToolStripMenuItem.PerformClick())
        ' CodeBase is a file URI, and LocalPath turns it into a path, giving the folder that holds
        ' the program.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath), "ＫＹ監視ヘルプ.chm")))
    End Sub

    <Fact>
    Public Sub Version_ShowsTheHistoryAndTheLink()
        Dim f = Start()
        f.バージョンToolStripMenuItem1.PerformClick()
        Dim version = Application.OpenForms.OfType(Of Form4)().Single()
        Assert.Contains("＝　バージョン履歴　＝", version.TextBox1.Text)
        ' Checks the target stored with the version form's only link.
        Assert.Equal("http://downloads.example/version.htm", version.LinkLabel1.Links(0).LinkData)
    End Sub
End Class
