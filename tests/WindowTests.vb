' Tests of the three windows, raising on their named controls the events a user's mouse raises.
Public Class WindowTests

    ''' <summary>
    ''' Each row holds one window type, passed as the single argument of a theory.
    ''' </summary>
    Public Shared ReadOnly Property EveryWindow As Object()() = {New Object() {GetType(CysabexWindow)}, New Object() {GetType(CysabexSuperWindow)}, New Object() {GetType(CysabexMidiWindows)}}
    ' The two windows with a resize grip, a title-bar menu and a link label.
    Public Shared ReadOnly Property FullWindows As Object()() = {New Object() {GetType(CysabexWindow)}, New Object() {GetType(CysabexSuperWindow)}}

    Private Shared Function Find(ByVal Form As Form, ByVal Name As String) As Control
        ' Searches nested child controls too; taking element zero throws if no control has that
        ' name.
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Private Shared Sub Raise(ByVal Target As Object, ByVal EventName As String, ByVal e As EventArgs)
        ' Calls the control's protected On-method by reflection, so the window's own handlers run
        ' as though the event came from real input.
        Target.GetType().GetMethod("On" & EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, New Object() {e})
    End Sub

    Private Shared Sub Mouse(ByVal Target As Control, ByVal EventName As String, ByVal Button As MouseButtons, Optional ByVal X As Integer = 5, Optional ByVal Y As Integer = 5)
        ' Builds a single click with no wheel delta, at (5, 5) unless a point is given.
        Raise(Target, EventName, New MouseEventArgs(Button, 1, X, Y, 0))
    End Sub

    Private Shared Sub Click(ByVal Target As Control)
        Mouse(Target, "MouseDown", MouseButtons.Left)
        ' The MouseDown handler may already dispose the control, for example by closing its form,
        ' so Click is raised only if it survives.
        If Not Target.IsDisposed Then Raise(Target, "Click", EventArgs.Empty)
    End Sub

    ' Lets a shown form's timers run until Done is true or Seconds pass.
    Private Shared Function PumpUntil(ByVal Done As Func(Of Boolean), ByVal Seconds As Integer) As Boolean
        Dim Until As DateTime = DateTime.Now.AddSeconds(Seconds)
        ' DoEvents lets queued timer ticks run on this thread; the short sleep keeps the loop from
        ' spinning flat out.
        Do Until Done() OrElse DateTime.Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        ' Checked again so that the result reports the state after the deadline.
        Return Done()
    End Function

    <Theory, MemberData(NameOf(EveryWindow))>
    Public Sub CaptionShowsInMyText(ByVal Kind As Type)
        Using Form As Form = Activator.CreateInstance(Kind)
            Form.Text = "Caption"
            Assert.Equal("Caption", Find(Form, "MyText").Text)
        End Using
    End Sub

    <Theory, MemberData(NameOf(EveryWindow))>
    Public Sub LeftDragOnTitleBarMovesWindowByOffset(ByVal Kind As Type)
        Using Form As Form = Activator.CreateInstance(Kind)
            Form.Location = New Point(100, 100)
            Dim Bar As Control = Find(Form, "MyWTop")
            Mouse(Bar, "MouseDown", MouseButtons.Left, 10, 5)
            ' A right-button move must not drag, so the location is still unchanged.
            Mouse(Bar, "MouseMove", MouseButtons.Right, 40, 25)
            Assert.Equal(New Point(100, 100), Form.Location)
            ' Offset from the press point is (25 - 10, 12 - 5) = (15, 7), so the window moves from
            ' (100, 100) to (115, 107).
            Mouse(Bar, "MouseMove", MouseButtons.Left, 25, 12)
            Assert.Equal(New Point(115, 107), Form.Location)
        End Using
    End Sub

    <Theory, MemberData(NameOf(FullWindows))>
    Public Sub LeftDragOnGripResizesHeightNeverBelow200(ByVal Kind As Type)
        Using Form As Form = Activator.CreateInstance(Kind)
            Dim Height As Integer = Form.Height
            Dim Grip As Control = Find(Form, "MyReSize")
            Mouse(Grip, "MouseDown", MouseButtons.Left, 5, 10)
            ' Moving from y 10 to y 40 adds 30 to the height.
            Mouse(Grip, "MouseMove", MouseButtons.Left, 5, 40)
            Assert.Equal(Height + 30, Form.Height)
            ' A move far above the press point would give a negative height, which must stop at
            ' 200.
            Mouse(Grip, "MouseMove", MouseButtons.Left, 5, -1000)
            Assert.Equal(200, Form.Height)
        End Using
    End Sub

    <Theory>
    <InlineData(GetType(CysabexWindow), "MyYnHide")>
    <InlineData(GetType(CysabexSuperWindow), "YnHide")>
    Public Sub MinimizeButtonMinimizesAndHidesWhenAsked(ByVal Kind As Type, ByVal HideName As String)
        Using Form As Form = Activator.CreateInstance(Kind)
            Mouse(Find(Form, "MyWMins"), "MouseDown", MouseButtons.Left)
            Assert.Equal(FormWindowState.Minimized, Form.WindowState)
        End Using
        Using Form As Form = Activator.CreateInstance(Kind)
            ' The hide-on-minimize property has a different name on each window, so it is set by
            ' name at run time.
            CallByName(Form, HideName, CallType.Let, True)
            ' Shown first so that Visible starts true and the assertion below means something.
            Form.Show()
            Mouse(Find(Form, "MyWMins"), "MouseDown", MouseButtons.Left)
            Assert.False(Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MaximizeTogglesOnlyOnceEnabled()
        Using Form As New CysabexWindow()
            Dim Bar As Control = Find(Form, "MyWTop")
            ' On a fresh window the maximize button is disabled, so a title-bar double-click
            ' leaves the state Normal.
            Raise(Bar, "DoubleClick", EventArgs.Empty)
            Assert.Equal(FormWindowState.Normal, Form.WindowState)
            Dim Maxs As Control = Find(Form, "MyWMaxs")
            Maxs.Enabled = True
            Mouse(Maxs, "MouseDown", MouseButtons.Left)
            Assert.Equal(FormWindowState.Maximized, Form.WindowState)
            ' Once maximized, a double-click restores Normal.
            Raise(Bar, "DoubleClick", EventArgs.Empty)
            Assert.Equal(FormWindowState.Normal, Form.WindowState)
        End Using
    End Sub

    <Theory, MemberData(NameOf(EveryWindow))>
    Public Sub CloseButtonAndIconDoubleClickClose(ByVal Kind As Type)
        ' No Using block here, because closing a shown form disposes it and the test checks
        ' exactly that.
        Dim Form As Form = Activator.CreateInstance(Kind)
        Form.Show()
        Click(Find(Form, "MyWClose"))
        Assert.True(Form.IsDisposed)
        Form = Activator.CreateInstance(Kind)
        Form.Show()
        Raise(Find(Form, "MyWIcons"), "DoubleClick", EventArgs.Empty)
        Assert.True(Form.IsDisposed)
    End Sub

    <Theory, MemberData(NameOf(FullWindows))>
    Public Sub MenuItemsDoWhatTheySay(ByVal Kind As Type)
        ' Declared as Object so the menu item fields, which belong to different classes, are
        ' reached by late binding.
        Dim Form As Object = Activator.CreateInstance(Kind)
        Form.MenuItem3.PerformClick()
        Assert.Equal(FormWindowState.Maximized, Form.WindowState)
        Form.MenuItem1.PerformClick()
        Assert.Equal(FormWindowState.Normal, Form.WindowState)
        Form.MenuItem2.PerformClick()
        Assert.Equal(FormWindowState.Minimized, Form.WindowState)
        ' The form must be visible before the hide item runs, or the check below would prove
        ' nothing.
        Form.Show()
        Form.MenuItem6.PerformClick()
        Assert.False(Form.Visible)
        Form.MenuItem4.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub MenuPopupGreysMaximizeWhileButtonDisabled()
        Using Form As New CysabexWindow()
            ' Raising the title-bar menu's Popup runs the handler that sets each item's Enabled
            ' state before the menu opens.
            Raise(Find(Form, "MyWTop").ContextMenu, "Popup", EventArgs.Empty)
            Assert.False(Form.MenuItem3.Enabled)
            Assert.True(Form.MenuItem2.Enabled)
        End Using
    End Sub

    <Theory, MemberData(NameOf(FullWindows))>
    Public Sub LinkLabelTurnsBlueOnHoverAndBlackOnLeave(ByVal Kind As Type)
        Using Form As Form = Activator.CreateInstance(Kind)
            Dim Label As Control = Find(Form, "Label1")
            ' A move with no button held is a plain hover.
            Mouse(Label, "MouseMove", MouseButtons.None)
            Assert.Equal(Color.CornflowerBlue, Label.ForeColor)
            Raise(Label, "MouseLeave", EventArgs.Empty)
            Assert.Equal(Color.Black, Label.ForeColor)
        End Using
    End Sub

    ' Shows a popup whose slide starts after a tenth of a second instead of ten.
    Private Shared Function ShowPopupAt(ByVal Top As Integer) As CysabexMidiWindows
        Dim Popup As New CysabexMidiWindows()
        Popup.timer1.Interval = 100
        Popup.StartPosition = FormStartPosition.Manual
        ' Manual start position keeps the given top edge instead of letting Windows place the
        ' popup.
        Popup.Location = New Point(0, Top)
        Popup.Show()
        Return Popup
    End Function

    <Fact>
    Public Sub PopupSlidesOffTheScreenAndCloses()
        ' Starting five pixels above the screen's bottom edge leaves only a short slide before the
        ' popup leaves the screen.
        Dim Popup As CysabexMidiWindows = ShowPopupAt(Screen.PrimaryScreen.Bounds.Height - 5)
        Assert.True(PumpUntil(Function() Popup.IsDisposed, 10))
    End Sub

    <Fact>
    Public Sub DragDuringSlideStopsIt()
        Using Popup As CysabexMidiWindows = ShowPopupAt(300)
            ' Waits until Top has grown past 300, which shows that the slide has started.
            Assert.True(PumpUntil(Function() Popup.Top > 300, 10))
            Dim Bar As Control = Find(Popup, "MyWTop")
            Mouse(Bar, "MouseDown", MouseButtons.Left, 10, 5)
            ' A move at the press point gives a zero offset, so the drag leaves the location where
            ' it is.
            Mouse(Bar, "MouseMove", MouseButtons.Left, 10, 5)
            Dim Top As Integer = Popup.Top
            ' The condition is never true, so this only lets the timer run for a second.
            PumpUntil(Function() False, 1)
            Assert.Equal(Top, Popup.Top)
        End Using
    End Sub

End Class
