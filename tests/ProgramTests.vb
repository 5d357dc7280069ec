Public Class ProgramTests
    Const Title As String = "Y=X*SIN(X) 圖形"

    ' Runs xdotool under the test's display and returns what it prints.
    Private Shared Function Xdotool(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ' Starts the built program as the README does and waits for its main window; returns the window's id.
    Private Shared Function StartProgram(ByRef program As Process) As String
        program = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EX016.exe")) With {.UseShellExecute = False})
        For i As Integer = 1 To 60
            For Each id As String In Xdotool("search --pid " & program.Id & " --name .").Split(ControlChars.Lf)
                If id <> "" AndAlso Xdotool("getwindowname " & id) = Title Then Return id
            Next
            Threading.Thread.Sleep(500)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub StartOpensMainWindow()
        Dim program As Process = Nothing
        Try
            Assert.NotNull(StartProgram(program))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    ' The colours within a pixel of (x, y): Mono scales the picture box, so lines may fall between pixels.
    Private Shared Function Near(ByVal picture As Bitmap, ByVal x As Single, ByVal y As Single) As List(Of Color)
        Dim colours As New List(Of Color)
        For dx As Integer = -1 To 1
            For dy As Integer = -1 To 1
                colours.Add(picture.GetPixel(CInt(x) + dx, CInt(y) + dy))
            Next
        Next
        Return colours
    End Function

    <Fact>
    Public Sub DrawShowsGridAxesAndCurve()
        Using form As New EX016.Form1()
            form.Show()
            CType(form.Controls("Button1"), Button).PerformClick()
            Dim box As PictureBox = CType(form.Controls("PictureBox1"), PictureBox)
            Dim picture As Bitmap = CType(box.Image, Bitmap)
            Dim xx As Single = box.Width / 2, yy As Single = box.Height / 2
            Assert.True(Near(picture, xx + 10, yy + 5).Exists(Function(c) c.A = 128 AndAlso c.R = c.G AndAlso c.G = c.B))
            Assert.True(Near(picture, xx + 5, yy + 5).TrueForAll(Function(c) c.A = 0))
            Assert.True(Near(picture, xx, yy + 55).Exists(Function(c) c.ToArgb() = Color.Green.ToArgb()))
            Assert.True(Near(picture, xx - 55, yy).Exists(Function(c) c.ToArgb() = Color.Green.ToArgb()))
            ' At x = 116 degrees the curve stands 116 * SIN(116°), about 104 pixels, above the axis.
            Dim top As Single = yy - 116 * CSng(Math.Sin(116 * Math.PI / 180))
            Assert.True(Near(picture, xx + 116, top).Exists(Function(c) c.ToArgb() = Color.Yellow.ToArgb()))
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim program As Process = Nothing
        Try
            Dim window As String = StartProgram(program)
            ' Button2's centre is at (581, 437) of the designer's 657 x 467 client area, which Mono scales as a whole.
            Dim size As Match = Regex.Match(Xdotool("getwindowgeometry " & window), "(\d+)x(\d+)")
            Dim x As Integer = CInt(size.Groups(1).Value) * 581 \ 657, y As Integer = CInt(size.Groups(2).Value) * 437 \ 467
            Xdotool("mousemove --window " & window & " " & x & " " & y & " click 1")
            Assert.True(program.WaitForExit(20000))
            Assert.Equal(0, program.ExitCode)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
