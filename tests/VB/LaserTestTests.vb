''' <summary>
''' Builds two grey 320 x 240 frames, the first holding a red dot, points CAMERA_FRAMES at them and
''' polls the form's Xcoord and Ycoord boxes. After the first match, the loop runs only 400 ms more,
''' and it stops at once if the boxes move off the match. The final assertion therefore requires the
''' dotless frame to leave the reading unchanged.
''' </summary>
Public Class LaserTestTests

    ''' <summary>
    ''' A red dot at (80, 180) of a 320 x 240 frame shows as 0.25 and 0.75, and stays there while
    ''' the next frame has no dot.
    ''' </summary>
    <Fact>
    Public Sub ShowsWhereTheDotIs()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For Each name As String In {"f0.png", "f1.png"}
            Using frame As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.Gray)
                ' The 3 x 3 square from (79, 179) is centred on (80, 180): 80 / 320 = 0.25 and 180
                ' / 240 = 0.75.
                If name = "f0.png" Then g.FillRectangle(Brushes.Red, 79, 179, 3, 3)
                frame.Save(Path.Combine(folder, name))
            End Using
        Next
        Environment.SetEnvironmentVariable("CAMERA_FRAMES", folder)
        Dim form As New LaserTest.Form1()
        Try
            form.Show()
            Dim x As Control = form.Controls("Xcoord"), y As Control = form.Controls("Ycoord")
            Dim shown As Boolean = False
            Dim deadline As Date = Date.Now.AddSeconds(5)
            Do While Date.Now < deadline
                Application.DoEvents()
                ' The expected text goes through CStr, as the form's own text does.
                Dim found As Boolean = x.Text = CStr(0.25F) AndAlso y.Text = CStr(0.75F)
                If shown AndAlso Not found Then Exit Do
                If found AndAlso Not shown Then
                    shown = True
                    deadline = Date.Now.AddMilliseconds(400)
                End If
                Threading.Thread.Sleep(10)
            Loop
            Assert.Equal(CStr(0.25F) & " " & CStr(0.75F), x.Text & " " & y.Text)
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
