''' <summary>
''' Builds an ffmpeg command from a source URL and an output path and runs it in a command window,
''' while other buttons open web pages or exit the application. Holding the left mouse button on the
''' form drags the window: MouseDown records the grab point, MouseMove shifts the form by the offset
''' from that point, and MouseUp ends the drag.
''' </summary>
Public Class Form1
    Private Sub DownloadBtn_Click(sender As Object, e As EventArgs) Handles DownloadBtn.Click
        ' Only exactly empty text is rejected, so text made only of spaces passes.
        If VideoUrl.Text = "" Then
            MessageBox.Show("YOU NEED TO ADD THE VIDEO URL!")
        ElseIf OutputPath.Text = "" Then
            MessageBox.Show("YOU NEED TO ADD THE OUTPUT PATH!")
        Else
            ' Quotes are stripped from each field before it is wrapped in quotes, keeping paths
            ' with spaces as one argument; -c copy copies the streams without re-encoding.
            Shell("cmd.exe /kffmpeg -i """ & VideoUrl.Text.Replace("""", "") & """ -c copy """ & OutputPath.Text.Replace("""", "") & """")
        End If

    End Sub

    Private Sub PaypalBtn_Click(sender As Object, e As EventArgs) Handles PaypalBtn.Click
        Process.Start("https://www.videotools.example/p/donate.html")
    End Sub

    Private Sub WebsiteBtn_Click(sender As Object, e As EventArgs) Handles WebsiteBtn.Click
        Process.Start("https://www.videotools.example")
    End Sub

    Private Sub HelpBtn_Click(sender As Object, e As EventArgs) Handles HelpBtn.Click
        Process.Start("https://www.videotools.example/p/idownloader.html")
    End Sub

    Private Sub ExitBtn_Click(sender As Object, e As EventArgs) Handles ExitBtn.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Drag state shared by the three mouse handlers.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer


    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            ' Mouse coordinates are relative to the form, so a press at (10,10) followed by a move
            ' to (15,12) shifts the form 5 right and 2 down, which keeps the grab point under the
            ' cursor.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub VideoUrl_TextChanged(sender As Object, e As EventArgs) Handles VideoUrl.TextChanged

    End Sub
End Class
