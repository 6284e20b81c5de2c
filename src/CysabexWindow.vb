' A window form that uses its own title bar, resize strip, caption buttons and context menu
' instead of the standard window frame. A mouse-down on the top bar or resize strip stores the
' press point in CurrX/CurrY. Later left-button mouse-moves measure the offset from that point to
' move the form or change its height. The buttons and menu items switch WindowState, hide the form
' or close it, and YnHide decides whether minimizing also hides the form.
Imports System.ComponentModel, System.Drawing

Public Class CysabexWindow

#Region " 代码模块中的变量定义 "
    ''' <summary>
    ''' When True, the minimize button also sets Visible to False; it is read and written through
    ''' MyYnHide.
    ''' </summary>
    Private YnHide As Boolean = False
    ''' <summary>
    ''' Press point in the client coordinates of the pressed control; DragWindow and ResizeWindow
    ''' both read it.
    ''' </summary>
    Private CurrX As Integer            '拉伸窗体后的坐标变量定义
    Private CurrY As Integer            '
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " 属性定义 "
    Public Property MyYnHide() As Boolean
        Get
            Return YnHide
        End Get
        Set(ByVal Value As Boolean)
            YnHide = Value
        End Set
    End Property
#End Region

#Region " 事件定义 "
    Private Sub MyBase_TextChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' Copies every change of the form's Text into the caption label so the two always match.
        Me.MyText.Text = Me.Text
    End Sub

    Private Sub MyWIcons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyWIcons.DoubleClick
        Me.Close()                  '双击关闭窗体
    End Sub

    ''' <summary>
    ''' Runs for both the top bar and the resize strip, so whichever control was pressed last sets
    ''' the reference point.
    ''' </summary>
    Private Sub MyWTop_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWTop.MouseDown, MyReSize.MouseDown
        Me.CurrX = e.X  '当按下鼠标是所在的位置
        Me.CurrY = e.Y  '
    End Sub

    Private Sub MyReSize_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyReSize.MouseMove
        ' Integer division by the Left flag (1048576) gives 1 for the left button alone, 0 for no
        ' button, 2 for the right button alone and 3 for left plus right, so only a plain left
        ' drag yields 1.
        Dim Button As Short = e.Button \ MouseButtons.Left '返回按下的鼠标键
        ReSizeWindow(Button, e.Y)
    End Sub

    Private Sub MyWTop_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWTop.MouseMove
        Dim Button As Short = e.Button \ MouseButtons.Left '返回按下的鼠标键
        If Button = 1 Then
            DragWindow(Button, e.X, e.Y)
        End If
    End Sub

    Private Sub MyWTop_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyWTop.DoubleClick, MyText.DoubleClick
        ' A double-click toggles maximize only while the maximize button is enabled, which keeps
        ' the two paths consistent.
        If Me.MyWMaxs.Enabled = True Then
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts on the press rather than on click, so it fires before any mouse-up.
    ''' </summary>
    Private Sub MyWMins_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWMins.MouseDown
        If e.Button = MouseButtons.Left Then
            If Me.YnHide Then
                Me.WindowState = FormWindowState.Minimized
                Me.Visible = False
            Else
                Me.WindowState = FormWindowState.Minimized
            End If
        End If
    End Sub

    Private Sub MyWMaxs_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWMaxs.MouseDown
        If e.Button = MouseButtons.Left Then '当按下鼠标左键时
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    Private Sub MyWClose_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWClose.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        '是否可以设置最大化和最小化的状态
        If Me.MyWMaxs.Enabled = False Then Me.MenuItem3.Enabled = False
        If Me.MyWMins.Enabled = False Then Me.MenuItem2.Enabled = False
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' Hides the form without changing its WindowState.
        Me.Visible = False
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        ' Hover highlight, reset to black when the mouse leaves.
        Me.Label1.ForeColor = Color.CornflowerBlue
    End Sub

    Private Sub Label1_Mout(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Me.Label1.ForeColor = Color.Black
    End Sub

    Private Sub Label1_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        If e.Button = MouseButtons.Left Then
            Try
                ' Hands a mailto link to the shell's default handler; any exception, such as no
                ' mail client being registered, is discarded.
                Process.Start("mailto:studio@mail.example;service@mail.example;help@mail.example")
            Catch ex As Exception : End Try
        End If
    End Sub
#End Region

#Region " 代码模块中的过程定义 "
    Private Sub ReSizeWindow(ByVal Button As Short, ByVal Y As Integer)
        If Button = 1 Then
            ' Example: with Height 300 and CurrY 5, a move to Y 25 gives 320, while a move to Y
            ' -120 gives 175, which is clamped to 200.
            Dim NewSize As Integer = Me.Height + (Y - Me.CurrY) '当前窗体要增加的大小
            If NewSize < 200 Then       '如果窗体的大小小于200,重新设定窗体的大小
                Me.Height = 200         '窗体的大小为200
            Else                        '否则，
                Me.Height = Me.Height + (Y - Me.CurrY) '设置窗体的大小
            End If
        End If
    End Sub
    Private Sub DragWindow(ByVal Button As Short, ByVal X As Integer, ByVal Y As Integer)
        If Button = 1 Then
            ' Example: with a press at X 10 and a move to X 25, Left grows by 15, so the pointer
            ' stays over the same spot on the bar.
            Me.Left = (Me.Left + (X - Me.CurrX))
            Me.Top = (Me.Top + (Y - Me.CurrY))
        End If
    End Sub
#End Region

End Class
