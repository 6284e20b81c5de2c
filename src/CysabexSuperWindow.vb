' A borderless-style window whose own controls act as the caption bar: the form's text is mirrored
' into MyText, dragging MyWTop moves the window, dragging MyReSize changes its height, and
' MyWIcons, MyWClose, MyWMins and the menu items close, minimize, restore, maximize or hide it.
' The MouseDown handler records a grab point in CurrX and CurrY, and the drag and resize routines
' measure every later mouse move against it. YnHide decides whether minimizing also hides the
' window.
Partial Public Class CysabexSuperWindow
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '修改面窗体时必须将代码放在 InitializeComponent 
        '调用之前。
        InitializeComponent()
    End Sub

#End Region
    ''' <summary>
    ''' Keeps the caption label showing the same text as the form whenever the text changes.
    ''' </summary>
    Private Sub MyBase_TextChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        MyText.Text = Me.Text
    End Sub

    ''' <summary>
    ''' Grab point in the pressed control's own coordinates, set on MouseDown and read by DragWindow
    ''' and ReSizeWindow.
    ''' </summary>
    Private CurrX As Integer
    Private CurrY As Integer

    Private Sub MyWIcons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyWIcons.DoubleClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Must fire before any move so the offsets start from where the button went down.
    ''' </summary>
    Private Sub MyWTop_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyReSize.MouseDown, MyWTop.MouseDown
        CurrX = e.X
        CurrY = e.Y
    End Sub
    Private Sub MyWTop_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWTop.MouseMove
        ' Integer-divides the button flags by the Left flag, so Left alone gives 1, Right alone
        ' gives 2, and no button gives 0.
        Dim Button As Short = e.Button \ MouseButtons.Left
        If Button = 1 Then
            Call DragWindow(Button, e.X, e.Y)
        End If
    End Sub

    Private Sub MyReSize_MV(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyReSize.MouseMove
        Dim Button As Short = e.Button \ MouseButtons.Left
        ' ReSizeWindow ignores every value but 1, so no button check is needed here.
        Call ReSizeWindow(Button, e.Y)
    End Sub

    Private Sub Label1_MV(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        Label1.ForeColor = Color.CornflowerBlue
    End Sub

    Private Sub Label1_Mout(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.Black
    End Sub

    Private Sub MyWClose_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWClose.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The title bar moves with the form, so e.X stays relative to the grab point; grabbed at X=10
    ''' and moved to X=15, Left grows by 5.
    ''' </summary>
    Private Sub DragWindow(ByVal Button As Short, ByVal X As Integer, ByVal Y As Integer)
        If Button = 1 Then
            Me.Left = Me.Left + (X - CurrX)
            Me.Top = Me.Top + (Y - CurrY)
        End If
    End Sub

    Private Sub ReSizeWindow(ByVal Button As Short, ByVal Y As Integer)
        If Button = 1 Then
            ' The grip moves down with the bottom edge, so each move adds only the offset from
            ' the grab point; the height never drops below 200.
            Me.Height = Math.Max(200, Me.Height + (Y - CurrY))
        End If
    End Sub

    ''' <summary>
    ''' When True, minimizing also sets Visible to False.
    ''' </summary>
    Public YnHide As Boolean = False
    Private Sub MyWMins_MD(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyWMins.MouseDown
        If e.Button = MouseButtons.Left Then
            If YnHide Then
                Me.WindowState = FormWindowState.Minimized
                Me.Visible = False
            Else
                Me.WindowState = FormWindowState.Minimized
            End If
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Hides the form without closing it.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.Visible = False
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
    End Sub

End Class
