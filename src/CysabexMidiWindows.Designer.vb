Partial Class CysabexMidiWindows
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '请不要使用代码编辑器修改它。
    Friend WithEvents MyWClose As System.Windows.Forms.PictureBox
    Public WithEvents MyWIcons As System.Windows.Forms.PictureBox
    Friend WithEvents timer2 As System.Windows.Forms.Timer
    Public WithEvents MyWTop As System.Windows.Forms.Panel
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents timer1 As System.Windows.Forms.Timer
    Public WithEvents MyText As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CysabexMidiWindows))
        Me.MyWTop = New System.Windows.Forms.Panel
        Me.MyWClose = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MyWIcons = New System.Windows.Forms.PictureBox
        Me.MyText = New System.Windows.Forms.Label
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MyWTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyWTop
        '
        Me.MyWTop.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MyWTop.BackgroundImage = CType(resources.GetObject("MyWTop.BackgroundImage"), System.Drawing.Image)
        Me.MyWTop.Controls.Add(Me.MyWClose)
        Me.MyWTop.Controls.Add(Me.PictureBox2)
        Me.MyWTop.Controls.Add(Me.PictureBox1)
        Me.MyWTop.Controls.Add(Me.MyWIcons)
        Me.MyWTop.Controls.Add(Me.MyText)
        Me.MyWTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.MyWTop.Location = New System.Drawing.Point(0, 0)
        Me.MyWTop.Name = "MyWTop"
        Me.MyWTop.Size = New System.Drawing.Size(208, 23)
        Me.MyWTop.TabIndex = 1
        '
        'MyWClose
        '
        Me.MyWClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MyWClose.BackColor = System.Drawing.Color.Transparent
        Me.MyWClose.Image = CType(resources.GetObject("MyWClose.Image"), System.Drawing.Image)
        Me.MyWClose.Location = New System.Drawing.Point(186, 5)
        Me.MyWClose.Name = "MyWClose"
        Me.MyWClose.Size = New System.Drawing.Size(12, 12)
        Me.MyWClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MyWClose.TabIndex = 3
        Me.MyWClose.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(200, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 22)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(6, 22)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'MyWIcons
        '
        Me.MyWIcons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyWIcons.BackColor = System.Drawing.Color.Transparent
        Me.MyWIcons.BackgroundImage = CType(resources.GetObject("MyWIcons.BackgroundImage"), System.Drawing.Image)
        Me.MyWIcons.Location = New System.Drawing.Point(8, 4)
        Me.MyWIcons.Name = "MyWIcons"
        Me.MyWIcons.Size = New System.Drawing.Size(16, 16)
        Me.MyWIcons.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MyWIcons.TabIndex = 0
        Me.MyWIcons.TabStop = False
        '
        'MyText
        '
        Me.MyText.AutoSize = True
        Me.MyText.BackColor = System.Drawing.Color.Transparent
        Me.MyText.Enabled = False
        Me.MyText.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MyText.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MyText.Location = New System.Drawing.Point(28, 6)
        Me.MyText.Name = "MyText"
        Me.MyText.Size = New System.Drawing.Size(66, 17)
        Me.MyText.TabIndex = 4
        Me.MyText.Text = "自定义窗体"
        Me.MyText.Visible = False
        '
        'timer1
        '
        Me.timer1.Enabled = True
        Me.timer1.Interval = 10000
        '
        'timer2
        '
        Me.timer2.Interval = 30
        '
        'CysabexMidiWindows
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(208, 138)
        Me.Controls.Add(Me.MyWTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CysabexMidiWindows"
        Me.ShowInTaskbar = False
        Me.Text = "CysabexMidiWindows"
        Me.MyWTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
