Partial Class CysabexWindow
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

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

    Public WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MyWBottom As System.Windows.Forms.Panel
    Friend WithEvents MyText As System.Windows.Forms.Label
    Friend WithEvents MyWIcons As System.Windows.Forms.PictureBox
    Friend WithEvents MyWMins As System.Windows.Forms.PictureBox
    Friend WithEvents MyWMaxs As System.Windows.Forms.PictureBox
    Friend WithEvents MyWClose As System.Windows.Forms.PictureBox
    Friend WithEvents MyWTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyReSize As System.Windows.Forms.PictureBox

    'NOTE: 下面的过程是 Windows 窗体设计器所必需的
    'Windows 窗体设计器必须用它来修改窗体
    '不要使用代码编辑器修改该过程。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CysabexWindow))
        Me.MyWTop = New System.Windows.Forms.Panel
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MyWClose = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MyWMaxs = New System.Windows.Forms.PictureBox
        Me.MyWMins = New System.Windows.Forms.PictureBox
        Me.MyWIcons = New System.Windows.Forms.PictureBox
        Me.MyText = New System.Windows.Forms.Label
        Me.MyWBottom = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.MyReSize = New System.Windows.Forms.PictureBox
        Me.MyWTop.SuspendLayout()
        Me.MyWBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyWTop
        '
        Me.MyWTop.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MyWTop.BackgroundImage = CType(resources.GetObject("MyWTop.BackgroundImage"), System.Drawing.Image)
        Me.MyWTop.ContextMenu = Me.ContextMenu1
        Me.MyWTop.Controls.Add(Me.MyWClose)
        Me.MyWTop.Controls.Add(Me.PictureBox2)
        Me.MyWTop.Controls.Add(Me.PictureBox1)
        Me.MyWTop.Controls.Add(Me.MyWMaxs)
        Me.MyWTop.Controls.Add(Me.MyWMins)
        Me.MyWTop.Controls.Add(Me.MyWIcons)
        Me.MyWTop.Controls.Add(Me.MyText)
        Me.MyWTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.MyWTop.Location = New System.Drawing.Point(0, 0)
        Me.MyWTop.Name = "MyWTop"
        Me.MyWTop.Size = New System.Drawing.Size(258, 23)
        Me.MyWTop.TabIndex = 0
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem6, Me.MenuItem5, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "还原"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "最小化"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "最大化"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "隐藏"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.MenuItem4.Text = "关闭"
        '
        'MyWClose
        '
        Me.MyWClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MyWClose.BackColor = System.Drawing.Color.Transparent
        Me.MyWClose.Image = CType(resources.GetObject("MyWClose.Image"), System.Drawing.Image)
        Me.MyWClose.Location = New System.Drawing.Point(236, 5)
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
        Me.PictureBox2.Location = New System.Drawing.Point(250, 0)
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
        'MyWMaxs
        '
        Me.MyWMaxs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MyWMaxs.BackColor = System.Drawing.Color.Transparent
        Me.MyWMaxs.Enabled = False
        Me.MyWMaxs.Image = CType(resources.GetObject("MyWMaxs.Image"), System.Drawing.Image)
        Me.MyWMaxs.Location = New System.Drawing.Point(218, 5)
        Me.MyWMaxs.Name = "MyWMaxs"
        Me.MyWMaxs.Size = New System.Drawing.Size(12, 12)
        Me.MyWMaxs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MyWMaxs.TabIndex = 2
        Me.MyWMaxs.TabStop = False
        '
        'MyWMins
        '
        Me.MyWMins.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MyWMins.BackColor = System.Drawing.Color.Transparent
        Me.MyWMins.Image = CType(resources.GetObject("MyWMins.Image"), System.Drawing.Image)
        Me.MyWMins.Location = New System.Drawing.Point(200, 5)
        Me.MyWMins.Name = "MyWMins"
        Me.MyWMins.Size = New System.Drawing.Size(12, 12)
        Me.MyWMins.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MyWMins.TabIndex = 1
        Me.MyWMins.TabStop = False
        '
        'MyWIcons
        '
        Me.MyWIcons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyWIcons.BackColor = System.Drawing.Color.Transparent
        Me.MyWIcons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        '
        'MyWBottom
        '
        Me.MyWBottom.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MyWBottom.BackgroundImage = CType(resources.GetObject("MyWBottom.BackgroundImage"), System.Drawing.Image)
        Me.MyWBottom.Controls.Add(Me.Label1)
        Me.MyWBottom.Controls.Add(Me.MyReSize)
        Me.MyWBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MyWBottom.Location = New System.Drawing.Point(0, 493)
        Me.MyWBottom.Name = "MyWBottom"
        Me.MyWBottom.Size = New System.Drawing.Size(258, 25)
        Me.MyWBottom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "示例软件(Example Soft 2006)"
        '
        'MyReSize
        '
        Me.MyReSize.BackColor = System.Drawing.Color.Transparent
        Me.MyReSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyReSize.Dock = System.Windows.Forms.DockStyle.Right
        Me.MyReSize.Location = New System.Drawing.Point(238, 0)
        Me.MyReSize.Name = "MyReSize"
        Me.MyReSize.Size = New System.Drawing.Size(20, 25)
        Me.MyReSize.TabIndex = 0
        Me.MyReSize.TabStop = False
        '
        'CysabexWindow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(258, 518)
        Me.Controls.Add(Me.MyWBottom)
        Me.Controls.Add(Me.MyWTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CysabexWindow"
        Me.MyWTop.ResumeLayout(False)
        Me.MyWBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
