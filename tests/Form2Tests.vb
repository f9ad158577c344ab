''' <summary>
''' Drives the 动画 item on an opened Form1, polls up to 500 times at 10 ms until Form2's timer has
''' given its image a quarter turn, and checks that closing Form2 shows Form1 again.
''' </summary>
Public Class Form2Tests
    <Fact>
    Sub AnimationHidesForm1TurnsThePictureAndClosingBringsForm1Back()
        Dim f = Form1Tests.Opened()
        f.动画.PerformClick()
        Dim f2 = Test3.My.MyProject.Forms.Form2
        Assert.False(f.Visible)
        Assert.True(f2.Visible)
        Dim before = f2.PictureBox1.Image.Size
        For i = 1 To 500
            If f2.PictureBox1.Image.Size <> before Then Exit For
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
        Assert.Equal(New Size(before.Height, before.Width), f2.PictureBox1.Image.Size)
        f2.Close()
        Assert.True(f.Visible)
    End Sub
End Class
