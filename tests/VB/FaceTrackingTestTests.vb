Public Class FaceTrackingTestTests

    ''' <summary>
    ''' The box stands on the face at (40, 60), then at (200, 100); a gap of 12 frames without a face
    ''' leaves the window as it is, a gap of 20 (more than sixteen ticks) minimises it, and the face
    ''' coming back restores it.
    ''' </summary>
    <Fact>
    Public Sub BoxFollowsTheFaceAndNoFaceMinimises()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Frames 0-4: no face, so that ticks before the form has its window (those run off its thread)
        ' see none; 5-6: a face at (40, 60); 7-18: none; 19-20: a face at (200, 100); 21-40: none.
        For i As Integer = 0 To 40
            Using frame As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(frame), skin As New SolidBrush(Color.FromArgb(225, 170, 135))
                g.Clear(Color.FromArgb(70, 90, 120))
                If i = 5 OrElse i = 6 OrElse i = 19 OrElse i = 20 Then g.FillRectangle(skin, If(i < 7, 40, 200), If(i < 7, 60, 100), 60, 80)
                frame.Save(Path.Combine(folder, "f" & i.ToString("00") & ".png"))
            End Using
        Next
        Environment.SetEnvironmentVariable("CAMERA_FRAMES", folder)
        ' Load reads demo.rtf from the working directory: the one that ships beside the program.
        Dim workingDirectory As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' Xvfb has no window manager to minimise a top-level window; inside another form, Mono's
        ' own window manager keeps Form1's WindowState.
        Dim host As New Form(), form As New FaceTrackingTest.Form1()
        form.TopLevel = False
        host.Controls.Add(form)
        Dim seen As New List(Of String)
        Try
            host.Show()
            form.Show()
            Dim box As Control = form.Controls("PictureBox1")
            Dim deadline As Date = Date.Now.AddSeconds(8)
            Do While Date.Now < deadline AndAlso seen.Count < 4
                Application.DoEvents()
                Dim state As String = If(form.WindowState = FormWindowState.Minimized, "minimised", If(box.Visible, box.Bounds.ToString(), Nothing))
                If state IsNot Nothing AndAlso (seen.Count = 0 OrElse seen(seen.Count - 1) <> state) Then seen.Add(state)
                Threading.Thread.Sleep(10)
            Loop
            Assert.Equal({"{X=40,Y=60,Width=60,Height=80}", "{X=200,Y=100,Width=60,Height=80}", "minimised", "{X=40,Y=60,Width=60,Height=80}"}, seen)
            Assert.Contains("face", form.Controls("RichTextBox1").Text)
            ' Ticks off the form's thread would make the box's window there, where nothing draws it.
            Assert.False(box.InvokeRequired)
        Finally
            form.Close()
            host.Close()
            Environment.CurrentDirectory = workingDirectory
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
