Public Class PandaCanTests

    ''' <summary>
    ''' The servo rests at 130, goes to 220 when more than 2500 pixels change, and goes back to 130
    ''' once 20 quiet ticks have passed.
    ''' </summary>
    <Fact>
    Public Sub ServoFollowsMotion()
        ' A frame with a 100 x 50 block, then 29 without: the block coming and going is motion, the
        ' rest is quiet.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To 29
            Using frame As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.Gray)
                If i = 0 Then g.FillRectangle(Brushes.White, 0, 0, 100, 50)
                frame.Save(Path.Combine(folder, "f" & i.ToString("00") & ".png"))
            End Using
        Next
        Environment.SetEnvironmentVariable("CAMERA_FRAMES", folder)
        Environment.SetEnvironmentVariable("JALVAVAN_DEVICES", "JalvavanServo")
        Dim out As TextWriter = Console.Out, printed As New StringWriter()
        Console.SetOut(printed)
        Dim form As New Panda_Can.Form1()
        Dim positions As New List(Of String)
        Try
            form.Show()
            Dim deadline As Date = Date.Now.AddSeconds(8)
            Do While positions.Count < 3 AndAlso Date.Now < deadline
                Application.DoEvents()
                positions.Clear()
                For Each line As String In printed.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim position As String = line.Substring(line.LastIndexOf(" "c) + 1)
                    If positions.Count = 0 OrElse positions(positions.Count - 1) <> position Then positions.Add(position)
                Next
                Threading.Thread.Sleep(10)
            Loop
        Finally
            form.Close()
            Console.SetOut(out)
            Directory.Delete(folder, True)
        End Try
        Assert.Equal({"130", "220", "130"}, positions)
    End Sub

End Class
