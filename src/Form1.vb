''' <summary>
''' Shows a maximized, scrollable picture viewer in which menu items load an embedded resource image
''' into PictureBox1, rotate or flip that bitmap in place, and resize the box. Because SizeMode is
''' Zoom, all scaling works by changing the box's size, and the image is drawn to fit the box while
''' keeping its proportions. AutoScroll lets the form scroll once the box grows past the window.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        PictureBox1.BorderStyle = BorderStyle.Fixed3D
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub 打开_Click(sender As Object, e As EventArgs) Handles 打开.Click
        PictureBox1.Image = My.Resources.R1
        ' Starts at actual pixels, which the zoom-in limit later measures against.
        PictureBox1.Size = PictureBox1.Image.Size
    End Sub
    Private Sub 关闭_Click(sender As Object, e As EventArgs) Handles 关闭.Click
        PictureBox1.Image = Nothing
    End Sub
    Private Sub 退出_Click(sender As Object, e As EventArgs) Handles 退出.Click
        End
    End Sub

    Private Sub 顺时针旋转_Click(sender As Object, e As EventArgs) Handles 顺时针旋转.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        ' RotateFlip changes the bitmap itself, so the box's width and height are swapped below to
        ' follow the new orientation; otherwise Zoom would letterbox the turned image.
        PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Dim i As Integer
        i = PictureBox1.Height
        PictureBox1.Height = PictureBox1.Width
        PictureBox1.Width = i
        PictureBox1.Refresh() '避免框叠影
    End Sub
    Private Sub 逆时针旋转_Click(sender As Object, e As EventArgs) Handles 逆时针旋转.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        PictureBox1.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        Dim i As Integer
        i = PictureBox1.Height
        PictureBox1.Height = PictureBox1.Width
        PictureBox1.Width = i
        PictureBox1.Refresh()
    End Sub

    Private Sub 水平翻转_Click(sender As Object, e As EventArgs) Handles 水平翻转.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        PictureBox1.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        PictureBox1.Refresh() '避免框叠影
    End Sub
    Private Sub 垂直翻转_Click(sender As Object, e As EventArgs) Handles 垂直翻转.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        PictureBox1.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        PictureBox1.Refresh()
    End Sub

    Private Sub 放大_Click(sender As Object, e As EventArgs) Handles 放大.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        ' Because And needs both sides under the limit, growth stops as soon as either side
        ' reaches four times the image size.
        If (PictureBox1.Width < PictureBox1.Image.Width * 4 And
            PictureBox1.Height < PictureBox1.Image.Height * 4) Then
            ' The products are Doubles rounded back to Integer, e.g. 100x80 becomes 110x88.
            PictureBox1.Size = New Size(PictureBox1.Width * 1.1, PictureBox1.Height * 1.1)
        End If
    End Sub
    Private Sub 缩小_Click(sender As Object, e As EventArgs) Handles 缩小.Click
        ' Shrinks by 10% while either side exceeds 50, e.g. 60x40 becomes 54x36; with no image
        ' loaded it only resizes the empty box.
        If (PictureBox1.Width > 50 Or PictureBox1.Height > 50) Then
            PictureBox1.Size = New Size(PictureBox1.Width * 0.9, PictureBox1.Height * 0.9)
        End If
    End Sub
    Private Sub 实际像素_Click(sender As Object, e As EventArgs) Handles 实际像素.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        PictureBox1.Size = PictureBox1.Image.Size
    End Sub

    Private Sub 按屏幕大小缩放_Click(sender As Object, e As EventArgs) Handles 按屏幕大小缩放.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        Dim bl_height As Integer
        Dim bl_width As Integer
        ' A landscape window fits the image to the client height below the menu, e.g. height 800,
        ' menu 24 and a 1000x500 image give 776 high by 1552 wide; otherwise the image fills the
        ' client width.
        If Me.Width > Me.Height Then
            bl_height = ClientSize.Height - MenuStrip1.Height
            bl_width = bl_height * PictureBox1.Image.Width / PictureBox1.Image.Height
        Else
            bl_width = ClientSize.Width
            bl_height = bl_width * PictureBox1.Image.Height / PictureBox1.Image.Width
        End If

        PictureBox1.Size = New Size(bl_width, bl_height)
    End Sub

    Private Sub 动画_Click(sender As Object, e As EventArgs) Handles 动画.Click
        ' Form2's default instance is shown, and this form is only hidden, not closed.
        Form2.Show()
        Me.Hide()
    End Sub
End Class
