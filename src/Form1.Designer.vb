<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件 = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开 = New System.Windows.Forms.ToolStripMenuItem()
        Me.关闭 = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出 = New System.Windows.Forms.ToolStripMenuItem()
        Me.图像 = New System.Windows.Forms.ToolStripMenuItem()
        Me.顺时针旋转 = New System.Windows.Forms.ToolStripMenuItem()
        Me.逆时针旋转 = New System.Windows.Forms.ToolStripMenuItem()
        Me.水平翻转 = New System.Windows.Forms.ToolStripMenuItem()
        Me.垂直翻转 = New System.Windows.Forms.ToolStripMenuItem()
        Me.放大 = New System.Windows.Forms.ToolStripMenuItem()
        Me.缩小 = New System.Windows.Forms.ToolStripMenuItem()
        Me.实际像素 = New System.Windows.Forms.ToolStripMenuItem()
        Me.按屏幕大小缩放 = New System.Windows.Forms.ToolStripMenuItem()
        Me.动画 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件, Me.图像, Me.动画})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1300, 39)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件
        '
        Me.文件.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开, Me.关闭, Me.退出})
        Me.文件.Name = "文件"
        Me.文件.Size = New System.Drawing.Size(103, 35)
        Me.文件.Text = "文件(&F)"
        '
        '打开
        '
        Me.打开.Name = "打开"
        Me.打开.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.打开.Size = New System.Drawing.Size(228, 36)
        Me.打开.Text = "打开"
        '
        '关闭
        '
        Me.关闭.Name = "关闭"
        Me.关闭.Size = New System.Drawing.Size(228, 36)
        Me.关闭.Text = "关闭"
        '
        '退出
        '
        Me.退出.Name = "退出"
        Me.退出.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.退出.Size = New System.Drawing.Size(228, 36)
        Me.退出.Text = "退出"
        '
        '图像
        '
        Me.图像.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.顺时针旋转, Me.逆时针旋转, Me.水平翻转, Me.垂直翻转, Me.放大, Me.缩小, Me.实际像素, Me.按屏幕大小缩放})
        Me.图像.Name = "图像"
        Me.图像.Size = New System.Drawing.Size(97, 35)
        Me.图像.Text = "图像(&I)"
        '
        '顺时针旋转
        '
        Me.顺时针旋转.Name = "顺时针旋转"
        Me.顺时针旋转.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.顺时针旋转.Size = New System.Drawing.Size(342, 36)
        Me.顺时针旋转.Text = "顺时针旋转"
        '
        '逆时针旋转
        '
        Me.逆时针旋转.Name = "逆时针旋转"
        Me.逆时针旋转.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.逆时针旋转.Size = New System.Drawing.Size(342, 36)
        Me.逆时针旋转.Text = "逆时针旋转"
        '
        '水平翻转
        '
        Me.水平翻转.Name = "水平翻转"
        Me.水平翻转.Size = New System.Drawing.Size(342, 36)
        Me.水平翻转.Text = "水平翻转"
        '
        '垂直翻转
        '
        Me.垂直翻转.Name = "垂直翻转"
        Me.垂直翻转.Size = New System.Drawing.Size(342, 36)
        Me.垂直翻转.Text = "垂直翻转"
        '
        '放大
        '
        Me.放大.Name = "放大"
        Me.放大.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.放大.Size = New System.Drawing.Size(342, 36)
        Me.放大.Text = "放大"
        '
        '缩小
        '
        Me.缩小.Name = "缩小"
        Me.缩小.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.缩小.Size = New System.Drawing.Size(342, 36)
        Me.缩小.Text = "缩小"
        '
        '实际像素
        '
        Me.实际像素.Name = "实际像素"
        Me.实际像素.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.实际像素.Size = New System.Drawing.Size(342, 36)
        Me.实际像素.Text = "实际像素"
        '
        '按屏幕大小缩放
        '
        Me.按屏幕大小缩放.Name = "按屏幕大小缩放"
        Me.按屏幕大小缩放.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.按屏幕大小缩放.Size = New System.Drawing.Size(342, 36)
        Me.按屏幕大小缩放.Text = "按屏幕大小缩放"
        '
        '动画
        '
        Me.动画.Name = "动画"
        Me.动画.Size = New System.Drawing.Size(107, 35)
        Me.动画.Text = "动画(&A)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(444, 428)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1300, 1147)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "医学图像诊阅"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents 文件 As ToolStripMenuItem
    Friend WithEvents 打开 As ToolStripMenuItem
    Friend WithEvents 关闭 As ToolStripMenuItem
    Friend WithEvents 退出 As ToolStripMenuItem
    Friend WithEvents 图像 As ToolStripMenuItem
    Friend WithEvents 顺时针旋转 As ToolStripMenuItem
    Friend WithEvents 逆时针旋转 As ToolStripMenuItem
    Friend WithEvents 水平翻转 As ToolStripMenuItem
    Friend WithEvents 垂直翻转 As ToolStripMenuItem
    Friend WithEvents 放大 As ToolStripMenuItem
    Friend WithEvents 缩小 As ToolStripMenuItem
    Friend WithEvents 动画 As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents 实际像素 As ToolStripMenuItem
    Friend WithEvents 按屏幕大小缩放 As ToolStripMenuItem
End Class
