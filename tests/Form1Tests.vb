''' <summary>
''' Tests Form1 by raising its mouse events through reflection, clicking its buttons and reading
''' back window position, close reason and files on disk. The drag test presses, moves and releases
''' the mouse, then checks the form's Location after each step. The exit test runs a real message
''' loop so that closing the form ends Application.Run. The download tests use ffmpeg to build a
''' small input video and ffprobe to compare its streams with the output's. They also check that an
''' empty field makes the form show a message box.
''' </summary>
Public Class Form1Tests

    'Raises the form's mouse event as Windows Forms does for the real mouse.
    Private Shared Sub Mouse(form As Form1, name As String, button As MouseButtons, x As Integer, y As Integer)
        ' Form's protected OnMouseDown, OnMouseMove and OnMouseUp raise the matching events, so
        ' Form1's handlers run. The click count is 1 and the wheel delta is 0.
        GetType(Form).GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub OnlyTheLeftButtonDragsTheWindowByTheMouseOffsetUntilReleased()
        Using form As New Form1()
            form.Show()
            form.Location = New Point(100, 100)
            ' A right-button press and move must leave the window where it was.
            Mouse(form, "MouseDown", MouseButtons.Right, 10, 10)
            Mouse(form, "MouseMove", MouseButtons.Right, 15, 17)
            Assert.Equal(New Point(100, 100), form.Location)
            Mouse(form, "MouseDown", MouseButtons.Left, 10, 10)
            Mouse(form, "MouseMove", MouseButtons.Left, 15, 17)
            ' Pressing at (10,10) and moving to (15,17) gives an offset of (5,7), so (100,100)
            ' becomes (105,107).
            Assert.Equal(New Point(105, 107), form.Location)
            Mouse(form, "MouseUp", MouseButtons.Left, 15, 17)
            ' After release, a move with no button pressed must not move the window.
            Mouse(form, "MouseMove", MouseButtons.None, 40, 40)
            Assert.Equal(New Point(105, 107), form.Location)
        End Using
    End Sub

    <Fact>
    Public Sub ExitButtonClosesTheWindow()
        Dim form As New Form1(), reason = CloseReason.None
        ' The click runs only once the form is shown inside the message loop started below.
        AddHandler form.Shown, Sub() form.ExitBtn.PerformClick()
        AddHandler form.FormClosing, Sub(sender, e) reason = e.CloseReason
        ' The timer closes the form after ten seconds, so a missing exit cannot hang the test.
        Using guard As New Timer With {.Interval = 10000}
            AddHandler guard.Tick, Sub() form.Close()
            guard.Start()
            Application.Run(form)
        End Using
        Assert.Equal(CloseReason.ApplicationExitCall, reason)
        Assert.True(form.IsDisposed)
    End Sub

    'Runs ffmpeg or ffprobe and returns what it prints.
    Private Shared Function Tool(name As String, arguments As String) As String
        ' Only standard output is redirected. Reading it to the end before waiting keeps a full
        ' pipe from stalling the child process.
        Using run = Process.Start(New ProcessStartInfo(name, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim printed = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return printed
        End Using
    End Function

    <Fact>
    Public Sub DownloadCopiesTheVideosStreamsIntoTheOutputFile()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim video = Path.Combine(folder, "video.mp4"), output = Path.Combine(folder, "output.mp4")
        ' Builds a one-second 64x48 test pattern with a sine audio track, encoded as mpeg4 and
        ' aac.
        Tool("ffmpeg", "-v error -f lavfi -i testsrc=duration=1:size=64x48 -f lavfi -i sine=duration=1 -c:v mpeg4 -c:a aac " & video)
        Using form As New Form1()
            form.Show()
            form.VideoUrl.Text = video
            form.OutputPath.Text = output
            form.DownloadBtn.PerformClick()
        End Using
        ' ffprobe prints one codec name per stream and prints nothing while the output is missing
        ' or unreadable. The loop polls every 200 ms for up to 30 s.
        Dim probe = "-v error -show_entries stream=codec_name -of csv=p=0 ", streams = "", deadline = Now.AddSeconds(30)
        Do While streams = "" AndAlso Now < deadline
            Threading.Thread.Sleep(200)
            streams = Tool("ffprobe", probe & output)
        Loop
        ' Equal codec lists show the streams were copied without re-encoding.
        Assert.Equal(Tool("ffprobe", probe & video), streams)
        Directory.Delete(folder, True)
    End Sub

    'Clicks Download with the given fields and closes the message box that shows; returns whether one showed.
    'PATH holds no cmd.exe meanwhile, so a download that starts fails the click.
    Private Shared Function DownloadShowsMessage(url As String, output As String) As Boolean
        Dim shown = False, path = Environment.GetEnvironmentVariable("PATH")
        Using form As New Form1(), closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        ' Any open form other than Form1 counts as the message
                                        ' box. ToList takes a copy because closing a form changes
                                        ' OpenForms.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            shown = True
                                            box.Close()
                                        Next
                                    End Sub
            form.Show()
            form.VideoUrl.Text = url
            form.OutputPath.Text = output
            closer.Start()
            Environment.SetEnvironmentVariable("PATH", "")
            Try
                form.DownloadBtn.PerformClick()
            Finally
                ' Restored in Finally so later tests can still find ffmpeg and ffprobe.
                Environment.SetEnvironmentVariable("PATH", path)
            End Try
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub DownloadWithAnEmptyFieldShowsAMessageAndStartsNothing()
        ' Each field is left empty in turn.
        Assert.True(DownloadShowsMessage("", "/tmp/output.mp4"))
        Assert.True(DownloadShowsMessage("http://127.0.0.1/video.mp4", ""))
    End Sub
End Class
