Public Class MotionTestTests

    ''' <summary>
    ''' At a motion level of 4000, 4000 / 500 - 3 = 5 outputs of the interface kit are on: 0 to 4.
    ''' </summary>
    <Fact>
    Public Sub OutputsFollowTheLevel()
        ' A 100 x 40 block comes and goes with every frame: 4000 pixels change each time.
        Dim folder As String = BlockFrames(40)
        Environment.SetEnvironmentVariable("CAMERA_FRAMES", folder)
        Environment.SetEnvironmentVariable("JALVAVAN_DEVICES", "JalvavanInterfaceKit")
        Dim out As TextWriter = Console.Out, printed As New StringWriter()
        Console.SetOut(TextWriter.Synchronized(printed))
        Dim form As New MotionTest.Form1()
        Dim level As String = Nothing
        Try
            form.Show()
            Dim deadline As Date = Date.Now.AddSeconds(5)
            Do While Date.Now < deadline
                Application.DoEvents()
                If level Is Nothing AndAlso printed.ToString().Contains(" on") Then
                    level = form.Controls("TextBox1").Text
                    deadline = Date.Now.AddMilliseconds(500)
                End If
                Threading.Thread.Sleep(10)
            Loop
        Finally
            form.Close()
            Console.SetOut(out)
            Directory.Delete(folder, True)
        End Try
        Dim outputs(7) As String
        For Each line As String In printed.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Dim words As String() = line.Split(" "c)
            outputs(CInt(words(3))) = words(4)
        Next
        Assert.Equal("4000", level)
        Assert.Equal({"on", "on", "on", "on", "on", Nothing, Nothing, Nothing}, outputs)
    End Sub

    ''' <summary>
    ''' Above 5500 the buzzer sounds, and the ticks that follow while it plays leave it playing
    ''' instead of starting it again. The program runs on its own, as the stand-in PlaySound prints
    ''' to the process's output.
    ''' </summary>
    <Fact>
    Public Sub BuzzerIsNotRestartedWhileItPlays()
        ' A 100 x 70 block comes and goes with every frame: 7000 pixels change each time.
        Dim folder As String = BlockFrames(70)
        Dim start As New ProcessStartInfo("mono", "MotionTest.exe") With {
            .UseShellExecute = False, .RedirectStandardOutput = True,
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        start.EnvironmentVariables("CAMERA_FRAMES") = folder
        start.EnvironmentVariables("JALVAVAN_DEVICES") = "JalvavanInterfaceKit"
        Dim sounds As New Concurrent.BlockingCollection(Of String)()
        Dim program As Process = Process.Start(start)
        AddHandler program.OutputDataReceived,
            Sub(sender, e)
                If e.Data IsNot Nothing AndAlso e.Data.StartsWith("PlaySound:") Then sounds.Add(e.Data)
            End Sub
        program.BeginOutputReadLine()
        Try
            Assert.True(sounds.TryTake(Nothing, 20000))
            Threading.Thread.Sleep(500)
        Finally
            program.Kill()
            program.WaitForExit()
            Directory.Delete(folder, True)
        End Try
        Assert.Equal(0, sounds.Count)
    End Sub

    ''' <summary>
    ''' Two grey 320 x 240 frames in a new folder, the second with a white block 100 pixels wide and
    ''' the given height in its corner.
    ''' </summary>
    Private Shared Function BlockFrames(ByVal height As Integer) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To 1
            Using frame As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.Gray)
                If i = 1 Then g.FillRectangle(Brushes.White, 0, 0, 100, height)
                frame.Save(Path.Combine(folder, "f" & i & ".png"))
            End Using
        Next
        Return folder
    End Function

End Class
