''' <summary>
''' A caption window that copies its form text into MyText, closes on a MyWClose click or a MyWIcons
''' double click, and is dragged by its MyWTop strip. When timer1 ticks it enables timer2, which
''' moves the window down one pixel per tick and closes it at the screen bottom. Any drag turns both
''' timers off, which stops the slide.
''' </summary>
Public Class CysabexMidiWindows

    ''' <summary>
    ''' Cursor position inside MyWTop at mouse-down; later moves shift the window by the difference,
    ''' keeping the grabbed point under the cursor.
    ''' </summary>
    Dim CurrX, CurrY As Integer

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器支持所必需的
        InitializeComponent()
    End Sub

    Private Sub MyBase_TextChanges(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.TextChanged
        MyText.Text = Me.Text
    End Sub

    Private Sub MyWIcons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyWIcons.DoubleClick
        Me.Close()
    End Sub

    Private Sub MyWClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyWClose.Click
        Me.Close()
    End Sub

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Me.timer2.Enabled = True
    End Sub

    Private Sub timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer2.Tick
        Dim NewY As Integer = Me.Location.Y + 1
        Me.Location = New System.Drawing.Point(Me.Location.X, NewY)
        ' With one-pixel steps from above, Y hits this value exactly; on a 1080-high screen,
        ' closing happens at Y = 1080, fully off screen.
        If NewY = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
            Me.Close()
        End If
    End Sub

    Private Sub MyWTop_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWTop.MouseDown
        CurrX = e.X
        CurrY = e.Y
    End Sub

    Private Sub MyWTop_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWTop.MouseMove
        ' Dividing by MouseButtons.Left yields 1 only while the left button alone is held; left
        ' plus right yields 3 and does not drag.
        Dim Button As Short = e.Button \ MouseButtons.Left
        If Button = 1 Then
            DragWindow(Button, e.X, e.Y)
        End If
    End Sub

    Private Sub DragWindow(ByVal Button As Short, ByVal X As Integer, ByVal Y As Integer)
        If Me.timer2.Enabled = True Then
            Me.timer2.Enabled = False
            Me.timer1.Enabled = False
        End If
        If Button = 1 Then
            Me.Left = Me.Left + (X - CurrX)
            Me.Top = Me.Top + (Y - CurrY)
        End If
    End Sub

End Class
