Public Class MotionTestTests

    ''' <summary>
    ''' At a motion level of 4000, 4000 / 500 - 3 = 5 outputs of the interface kit are on: 0 to 4.
    ''' </summary>
    <Fact>
    Public Sub OutputsFollowTheLevel()
        ' A 100 x 40 block comes and goes with every frame: 4000 pixels change each time.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To 1
            Using frame As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.Gray)
                If i = 1 Then g.FillRectangle(Brushes.White, 0, 0, 100, 40)
                frame.Save(Path.Combine(folder, "f" & i & ".png"))
            End Using
        Next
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

End Class
