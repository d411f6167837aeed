Imports Windows_XP_文本框
Imports Windows_XP_复选框_

''' <summary>
''' Drives the two custom controls directly, reaching their inner TextBox, PictureBox, Label and
''' ImageList through Part and firing their protected On... methods through Raise, as the real
''' events would. The text box test walks one box through its rest, hover and focus colours, then
''' checks that its properties land on the inner TextBox and that its events come back with the box
''' itself as sender. The check box test first recolours the image list so each shown image can be
''' read back as an index, then toggles the state from either part, disables the control and sets
''' its layout properties.
''' </summary>
Public Class ControlTests
    ' Rest, hover and focus colours; properties mapped onto the inner TextBox; events raised
    ' with the control as sender.
    <Fact>
    Public Sub TextBoxColoursPropertiesAndEvents()
        Dim box As New WindowsXP_文本框
        ' Raised events go to this inner TextBox; the border colour is read from the outer box's
        ' BackColor.
        Dim inner As TextBox = Part(box, "TextBox1")
        Dim form As New Form
        ' The button takes the first focus, so the box starts at rest.
        form.Controls.Add(New Button)
        form.Controls.Add(box)
        form.Show()
        ' Suffix 1 is the rest colour, 2 hover and 3 focus, for background, text and border alike.
        box.背景色1 = Color.White : box.背景色2 = Color.Yellow : box.背景色3 = Color.Green
        box.前景色1 = Color.Black : box.前景色2 = Color.Red : box.前景色3 = Color.Blue
        box.边色1 = Color.Gray : box.边色2 = Color.Orange : box.边色3 = Color.Purple

        Raise(inner, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 3, 3, 0))
        Assert.Equal({Color.Yellow, Color.Red, Color.Orange}, {inner.BackColor, inner.ForeColor, box.BackColor})
        Raise(inner, "OnGotFocus", EventArgs.Empty)
        Assert.Equal({Color.Green, Color.Blue, Color.Purple}, {inner.BackColor, inner.ForeColor, box.BackColor})
        ' Hovering and leaving keep the focus colours while the box has focus.
        Raise(inner, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 3, 3, 0))
        Raise(inner, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Color.Green, inner.BackColor)
        ' Losing focus returns all three to the rest set, even though the last mouse event was a
        ' leave.
        Raise(inner, "OnLostFocus", EventArgs.Empty)
        Assert.Equal({Color.White, Color.Black, Color.Gray}, {inner.BackColor, inner.ForeColor, box.BackColor})

        box.只读 = True : box.是否多行 = True : box.对齐方式 = WindowsXP_文本框.S对齐方式.居中方式
        box.滚动条 = WindowsXP_文本框.S滚动条.垂直 : box.大小写转换 = WindowsXP_文本框.S大小写转换.大写
        Assert.True(inner.ReadOnly And inner.Multiline)
        Assert.Equal(HorizontalAlignment.Center, inner.TextAlign)
        Assert.Equal(ScrollBars.Vertical, inner.ScrollBars)
        Assert.Equal(CharacterCasing.Upper, inner.CharacterCasing)

        Dim seen As New List(Of String)
        AddHandler box.改变时, Sub(sender, e) seen.Add("改变时 " & (sender Is box))
        AddHandler box.键盘按下, Sub(sender, e) seen.Add("键盘按下 " & (sender Is box) & " " & e.KeyCode.ToString())
        AddHandler box.键盘释放, Sub(sender, e) seen.Add("键盘释放 " & (sender Is box))
        AddHandler box.键盘单击, Sub(sender, e) seen.Add("键盘单击 " & (sender Is box) & " " & e.KeyChar)
        ' Setting 文本框内容 raises 改变时 before any key event, so it heads the expected list.
        box.文本框内容 = "abc"
        Raise(inner, "OnKeyDown", New KeyEventArgs(Keys.Down))
        Raise(inner, "OnKeyPress", New KeyPressEventArgs("x"c))
        Raise(inner, "OnKeyUp", New KeyEventArgs(Keys.Down))
        Assert.Equal({"改变时 True", "键盘按下 True Down", "键盘单击 True x", "键盘释放 True"}, seen)
        form.Close()
    End Sub

    ' A click toggles 状态 and its image; 是否可用 off keeps the state; 大小, 文本, 字体, 对齐方式.
    <Fact>
    Public Sub CheckBoxTogglesAndKeepsStateWhenUnavailable()
        Dim box As New WindowsXP_复选框
        Dim picture As PictureBox = Part(box, "PictureBox1")
        Dim label As Label = Part(box, "Label1")
        ' Mark keeps the list's image count but fills index i with red i * 20, so IndexOf reads
        ' red 80 back as 80 \ 20 = 4.
        Mark(Part(box, "ImageList1"))

        ' Clicking the picture or the label toggles the state in the same way: image 4 when
        ' checked, 0 when not.
        Raise(picture, "OnClick", EventArgs.Empty)
        Assert.True(box.状态)
        Assert.Equal(4, IndexOf(picture.Image))
        Raise(label, "OnClick", EventArgs.Empty)
        Assert.False(box.状态)
        Assert.Equal(0, IndexOf(picture.Image))

        box.是否可用 = False
        Assert.Equal(8, IndexOf(picture.Image))
        ' On a disabled box a click leaves 状态 False but moves the image from 8 to 10.
        Raise(picture, "OnClick", EventArgs.Empty)
        Assert.False(box.状态)
        Assert.Equal(10, IndexOf(picture.Image))

        box.大小 = 20 : box.文本 = "模糊查找" : box.对齐方式 = WindowsXP_复选框.S对齐方式.右对齐
        box.字体 = New Font(FontFamily.GenericSansSerif, 11)
        ' 大小 sets both sides of the picture, so 20 gives a 20 by 20 square.
        Assert.Equal(New Size(20, 20), picture.Size)
        Assert.Equal("模糊查找", label.Text)
        Assert.Equal(ContentAlignment.MiddleRight, label.TextAlign)
        Assert.Equal(11, label.Font.Size)
    End Sub
End Class
