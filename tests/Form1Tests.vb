' The forms share the display and the image, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ' The program's own Form1 (the default instance that My.Application makes the main form),
    ' shown and painted with the image open, as a user sees it.
    Friend Shared Function Opened() As Form1
        Dim f = Test3.My.MyProject.Forms.Form1
        f.Show()
        ' Clicking 打开 loads the image that every test starts from; the tests below expect it at
        ' 800 by 600.
        f.打开.PerformClick()
        f.Refresh()
        ' DoEvents runs the queued paint and layout messages before the caller reads sizes or
        ' pixels.
        Application.DoEvents()
        Return f
    End Function

    ' Blanks the indexed image and marks one pixel; SetPixel refuses indexed bitmaps.
    Private Shared Sub Mark(img As Bitmap, x As Integer, y As Integer)
        Dim d = img.LockBits(New Rectangle(Point.Empty, img.Size), ImageLockMode.WriteOnly, img.PixelFormat)
        Dim b(d.Stride * img.Height - 1) As Byte
        ' x is used as a byte offset, so this marks pixel (x, y) only in a one-byte-per-pixel
        ' format; every other pixel becomes index 0.
        b(y * d.Stride + x) = 1
        Marshal.Copy(b, 0, d.Scan0, b.Length)
        img.UnlockBits(d)
    End Sub

    Private Shared Function Marked(img As Bitmap) As Point
        Dim d = img.LockBits(New Rectangle(Point.Empty, img.Size), ImageLockMode.ReadOnly, img.PixelFormat)
        Dim b(d.Stride * img.Height - 1) As Byte
        Marshal.Copy(d.Scan0, b, 0, b.Length)
        img.UnlockBits(d)
        Dim i = Array.IndexOf(b, CByte(1))
        ' IndexOf scans row by row, and the first 1 is split by the stride: index 16010 with
        ' stride 800 gives (10, 20), and no mark gives (-1, 0).
        Return New Point(i Mod d.Stride, i \ d.Stride)
    End Function

    <Fact>
    Sub OpenShowsTheImageAtItsSizeAndCloseClearsIt()
        Dim f = Opened()
        Assert.Equal(New Size(800, 600), f.PictureBox1.Size)
        Assert.Equal(New Size(800, 600), f.PictureBox1.Image.Size)
        f.关闭.PerformClick()
        Assert.Null(f.PictureBox1.Image)
        ' With no image the image menu leaves the empty box as it is.
        For Each item In {f.顺时针旋转, f.逆时针旋转, f.水平翻转, f.垂直翻转, f.放大, f.实际像素, f.按屏幕大小缩放}
            item.PerformClick()
        Next
        Assert.Equal(New Size(800, 600), f.PictureBox1.Size)
    End Sub

    <Fact>
    Sub RotationsTurnTheImageAndSwapTheBox()
        Dim f = Opened()
        Dim img = CType(f.PictureBox1.Image, Bitmap)
        Mark(img, 10, 20)
        f.顺时针旋转.PerformClick()
        Assert.Equal(New Size(600, 800), f.PictureBox1.Size)
        ' A clockwise quarter turn sends (x, y) to (599 - y, x) in the 600-wide result.
        Assert.Equal(New Point(599 - 20, 10), Marked(img))
        f.逆时针旋转.PerformClick()
        Assert.Equal(New Size(800, 600), f.PictureBox1.Size)
        Assert.Equal(New Point(10, 20), Marked(img))
    End Sub

    <Fact>
    Sub FlipsMirrorTheImage()
        Dim f = Opened()
        Dim img = CType(f.PictureBox1.Image, Bitmap)
        Mark(img, 10, 20)
        f.水平翻转.PerformClick()
        Assert.Equal(New Point(799 - 10, 20), Marked(img))
        f.垂直翻转.PerformClick()
        Assert.Equal(New Point(799 - 10, 599 - 20), Marked(img))
    End Sub

    <Fact>
    Sub ZoomStepsByTenPercentWithinItsBoundsAndActualPixelsRestores()
        Dim f = Opened()
        f.放大.PerformClick()
        ' One step multiplies each side by 1.1, so 800 by 600 becomes 880 by 660.
        Assert.Equal(New Size(880, 660), f.PictureBox1.Size)
        For i = 1 To 20
            f.放大.PerformClick()
        Next
        ' Growth stops at the step that takes a side to four times the image or beyond.
        Assert.Equal(New Size(3346, 2509), f.PictureBox1.Size)
        f.缩小.PerformClick()
        ' One shrink takes 0.9 of each side, so 3011.4 by 2258.1 becomes 3011 by 2258.
        Assert.Equal(New Size(3011, 2258), f.PictureBox1.Size)
        For i = 1 To 50
            f.缩小.PerformClick()
        Next
        ' Fifty shrinks are enough to reach the lower bound, where the box stays at 50 by 36.
        Assert.Equal(New Size(50, 36), f.PictureBox1.Size)
        f.实际像素.PerformClick()
        Assert.Equal(New Size(800, 600), f.PictureBox1.Size)
    End Sub

    <Fact>
    Sub FitToScreenFollowsTheWindowsShape()
        Dim f = Opened()
        f.WindowState = FormWindowState.Normal
        f.Size = New Size(1000, 700)
        f.按屏幕大小缩放.PerformClick()
        ' A wide window is limited by height: the box fills the client height below the menu, and
        ' its width keeps 4:3.
        Dim fitted = f.ClientSize.Height - f.MenuStrip1.Height
        Assert.Equal(New Size(CInt(fitted * 4 / 3), fitted), f.PictureBox1.Size)
        f.Size = New Size(700, 1000)
        f.按屏幕大小缩放.PerformClick()
        ' A tall window is limited by width instead, and the height follows at 3:4.
        fitted = f.ClientSize.Width
        Assert.Equal(New Size(fitted, CInt(fitted * 3 / 4)), f.PictureBox1.Size)
    End Sub

    Private Shared Function Xdotool(args As String) As String()
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        ' Output is read before waiting so a full pipe cannot stall the child; each line is one
        ' window id or name.
        Dim out = p.StandardOutput.ReadToEnd()
        Assert.True(p.WaitForExit(10000))
        Return out.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Sub StartShowsTheMainWindowAndCtrlXEndsTheProgram()
        ' Windows present before launch are noted so that the program's new window is found by
        ' difference.
        Dim before = Xdotool("search --name .")
        Dim p = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Test3.exe") & """")
        Try
            Dim main As String = Nothing
            For i = 1 To 60
                Threading.Thread.Sleep(500)
                ' Polls every 500 ms, up to 60 times, for a new window titled 医学图像诊阅.
                main = Xdotool("search --name .").Except(before).FirstOrDefault(Function(w) Xdotool("getwindowname " & w).FirstOrDefault() = "医学图像诊阅")
                If main IsNot Nothing Then Exit For
            Next
            Assert.NotNull(main)
            Xdotool("key --window " & main & " ctrl+x")
            Assert.True(p.WaitForExit(15000))
        Finally
            ' A failed assertion still kills the launched program, so it does not outlive the
            ' test.
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub
End Class
