''' <summary>
''' Shows the two side windows, sets the popup's position by hand so it sits in the bottom-right
''' corner of the primary screen's working area, then runs the message loop on the main window.
''' </summary>
Module Example
    Sub Main()
        Dim Super As New CysabexSuperWindow()
        Super.Text = "CysabexSuperWindow"
        Super.Show()

        Dim Popup As New CysabexMidiWindows()
        Popup.Text = "CysabexMidiWindows"
        Popup.StartPosition = FormStartPosition.Manual
        Dim Area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Popup.Location = New Point(Area.Right - Popup.Width, Area.Bottom - Popup.Height)
        Popup.Show()

        Dim Main As New CysabexWindow()
        Main.Text = "CysabexWindow"
        Application.Run(Main)
    End Sub
End Module
