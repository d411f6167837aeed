''' <summary>
''' Lets the user drag this window by holding the left button on any of the controls 上上, 上左 or 上右
''' and moving the mouse; it also closes on Button1 and opens two external links. Each MouseDown
''' stores the form's offset from the cursor in mouseOffset and sets isMouseDown, each MouseMove
''' places the form at the screen cursor plus that offset, and a left-button MouseUp ends the drag.
''' All three sets of handlers share these two fields, so only one drag is tracked at a time.
''' </summary>
Public Class 关于
    ''' <summary>
    ''' Added to the screen cursor position to get the form's Location while dragging; it is set
    ''' only on a left-button MouseDown.
    ''' </summary>
    Dim mouseOffset As Point
    ''' <summary>
    ''' MouseMove moves the form only while this is True.
    ''' </summary>
    Dim isMouseDown As Boolean = False
    Private Sub 上上_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Negating the click point and subtracting the border width and 80 makes the cursor
            ' point map to the form's left edge; the 80 takes the place that 上右.Left takes in the
            ' 上右 handler. Example: e.X = 10 and a border width of 4 give x = -94, so a cursor at
            ' screen X 500 puts the form's Left at 406.
            Dim x As Integer = (0 - e.X) - SystemInformation.FrameBorderSize.Width - 80
            ' Subtracts the caption height and border height, then adds 25 back, so the vertical
            ' offset is built differently from the horizontal one.
            Dim y As Integer = (0 - e.Y - SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    Private Sub 上上_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseMove
        If isMouseDown Then
            Dim mousePos As Point
            mousePos = MousePosition
            ' Uses the screen cursor instead of e, because e is relative to the control, and the
            ' control moves with the form.
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub 上上_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseUp
        ' Only a left-button release ends the drag; releasing other buttons leaves isMouseDown
        ' set.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
    Private Sub 上左_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Same offset as the 上上 handler but without the fixed 80.
            Dim x As Integer = (0 - e.X) - SystemInformation.FrameBorderSize.Width
            Dim y As Integer = (0 - e.Y - SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    Private Sub 上左_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseMove
        If isMouseDown Then
            Dim mousePos As Point
            mousePos = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub 上左_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
    Private Sub 上右_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Subtracting 上右.Left turns the click point, which is relative to the control, into
            ' one relative to the form.
            Dim x As Integer = (0 - e.X) - SystemInformation.FrameBorderSize.Width - 上右.Left
            Dim y As Integer = (0 - e.Y - SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    Private Sub 上右_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseMove
        If isMouseDown Then
            Dim mousePos As Point
            mousePos = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub 上右_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start passes the link to the shell's default handler.
        Process.Start("http://demo.example/rj.htm?name=VB学习助手")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("mailto:a@b.example")
    End Sub

End Class
