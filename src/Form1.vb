''' <summary>
''' Button1 draws a grid, two axes and the curve y = x·sin(x°) into a new bitmap sized to the
''' picture box, with the box centre as origin and one pixel per unit, then shows it; Button2 ends
''' the program.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim bmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim gr As Graphics = Graphics.FromImage(bmp)
        Dim pen1 As Pen, pen2 As Pen, radPerDeg As Single
        Dim x1 As Single, y1 As Single, x2 As Single, y2 As Single, j As Single
        Dim wide As Single = PictureBox1.Width
        Dim high As Single = PictureBox1.Height
        Dim xx As Single = wide / 2.0
        Dim yy As Single = high / 2.0

        '繪製背景網格
        pen1 = New Pen(Color.FromArgb(128, 80, 80, 80), 1.0)
        ' Grid lines step outward from the centre in both directions, so one line always passes
        ' through the origin.
        For j = xx To 0 Step -10
            gr.DrawLine(pen1, j, 0, j, high)
        Next
        For j = xx To wide Step 10
            gr.DrawLine(pen1, j, 0, j, high)
        Next
        For j = yy To 0 Step -10
            gr.DrawLine(pen1, 0, j, wide, j)
        Next
        For j = yy To wide Step 10
            gr.DrawLine(pen1, 0, j, wide, j)
        Next

        '繪製座標軸
        pen1.Dispose()
        pen1 = New Pen(Color.Green, 2.0)
        pen2 = New Pen(Color.Yellow, 2.0)
        gr.DrawLine(pen1, xx, 0, xx, high)
        gr.DrawLine(pen1, 0, yy, wide, yy)

        radPerDeg = Math.PI / 180
        ' Each pixel column links the curve at x1 and x1+1, taking the pixel offset from centre as
        ' degrees; at j = xx+90, sin is 1, so y1 = yy−90.
        For j = 0 To wide
            x1 = j - xx
            x2 = x1 + 1
            Dim rad1 As Single = x1 * radPerDeg
            Dim rad2 As Single = x2 * radPerDeg
            y1 = yy - x1 * Math.Sin(rad1)
            y2 = yy - x2 * Math.Sin(rad2)
            x1 = x1 + xx
            x2 = x2 + xx
            gr.DrawLine(pen2, x1, y1, x2, y2)
        Next
        ' The old image is disposed only after the new one is assigned, so the box never holds a
        ' disposed image.
        Dim oldImage As Image = PictureBox1.Image
        PictureBox1.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()
        gr.Dispose()
        pen1.Dispose()
        pen2.Dispose()
    End Sub

    ''' <summary>
    ''' End stops the process at once, without the usual form closing events.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub
End Class
