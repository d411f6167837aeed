' Wraps the inner TextBox1 in a user control whose own background shows as a two-pixel border, and
' recolours both by state. Three colour sets are used: set 1 when idle, set 2 while the pointer
' moves over the box without focus, and set 3 while it has focus. The bj flag is shared by the
' focus and mouse handlers so that hover colours never replace focus colours. Most properties pass
' straight through to TextBox1. Key and text events are raised again with this control as sender.
Imports System.ComponentModel

''' <summary>
''' Loads the toolbox icon from an embedded resource named xp.bmp, found relative to this type's
''' namespace.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(WindowsXP_文本框), "xp.bmp")> _
Public Class WindowsXP_文本框

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' True while TextBox1 lacks focus. The mouse handlers check it, and only the focus handlers
    ''' change it.
    ''' </summary>
    Private bj As Boolean = True

    Public Class UserControl
        Public Sub New()
        End Sub
    End Class

    Public Enum S滚动条
        没有
        水平
        垂直
        两者
    End Enum
    Public Enum S大小写转换
        没有
        大写
        小写
    End Enum
    Public Enum S对齐方式
        左对方式
        右方式
        居中方式
    End Enum

    ''' <summary>
    ''' Each event gets its own delegate with the standard WinForms handler signature, so TextBox1's
    ''' own event arguments can be passed on unchanged.
    ''' </summary>
    Public Delegate Sub s键盘按下(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub s键盘释放(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub s键盘单击(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    Public Delegate Sub s改变时(ByVal sender As Object, ByVal e As System.EventArgs)

    Event 键盘按下 As s键盘按下
    Event 键盘释放 As s键盘释放
    Event 键盘单击 As s键盘单击
    Event 改变时 As s改变时

    ''' <summary>
    ''' The colour setters only store the value. A new colour appears at the next focus or mouse
    ''' event that applies its set, not at once.
    ''' </summary>
    Dim bjs1 As Color = Color.LightYellow
    <Category("Appearance"), Description("鼠标移出但没有焦点时的背景色"), Bindable(True)> _
        Public Property 背景色1() As Color
        Get
            Return bjs1
        End Get
        Set(ByVal Value As Color)
            bjs1 = Value
        End Set
    End Property
    Dim bjs2 As Color = Color.LightYellow
    <Category("Appearance"), Description("鼠标移入但没有焦点时的背景色"), Bindable(True)> _
        Public Property 背景色2() As Color
        Get
            Return bjs2
        End Get
        Set(ByVal Value As Color)
            bjs2 = Value
        End Set
    End Property
    Dim bjs3 As Color = Color.LightGreen
    <Category("Appearance"), Description("有焦点时的背景色"), Bindable(True)> _
        Public Property 背景色3() As Color
        Get
            Return bjs3
        End Get
        Set(ByVal Value As Color)
            bjs3 = Value
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue only tells the designer which value not to serialise. It does not set the
    ''' starting text.
    ''' </summary>
    <Category("Appearance"), DefaultValue("XP 文本框") _
   , Description("文本框内容"), Bindable(True)> _
    Public Property 文本框内容() As System.String
        Get
            Return TextBox1.Text
        End Get
        Set(ByVal Value As System.String)
            TextBox1.Text = Value
        End Set
    End Property
    Dim qjs1 As Color = Color.Lime
    <Category("Appearance") _
 , Description("有焦点时的前景色"), Bindable(True)> _
  Public Property 前景色1() As Color
        Get
            Return qjs1
        End Get
        Set(ByVal Value As Color)
            qjs1 = Value
        End Set
    End Property
    Dim qjs2 As Color = Color.Red
    <Category("Appearance") _
, Description("有焦点时的前景色"), Bindable(True)> _
 Public Property 前景色2() As Color
        Get
            Return qjs2
        End Get
        Set(ByVal Value As Color)
            qjs2 = Value
        End Set
    End Property
    Dim qjs3 As Color = Color.Red
    <Category("Appearance") _
, Description("有焦点时的前景色"), Bindable(True)> _
 Public Property 前景色3() As Color
        Get
            Return qjs3
        End Get
        Set(ByVal Value As Color)
            qjs3 = Value
        End Set
    End Property
    Dim bs1 As Color = Color.White
    <Category("Appearance") _
, Description("有焦点时的边色"), Bindable(True)> _
Public Property 边色1() As Color
        Get
            Return bs1
        End Get
        Set(ByVal Value As Color)
            bs1 = Value
        End Set
    End Property
    Dim bs2 As Color = Color.Blue
    <Category("Appearance") _
, Description("有焦点时的边色"), Bindable(True)> _
Public Property 边色2() As Color
        Get
            Return bs2
        End Get
        Set(ByVal Value As Color)
            bs2 = Value
        End Set
    End Property
    Dim bs3 As Color = Color.Blue
    <Category("Appearance") _
, Description("有焦点时的边色"), Bindable(True)> _
Public Property 边色3() As Color
        Get
            Return bs3
        End Get
        Set(ByVal Value As Color)
            bs3 = Value
        End Set
    End Property
    <Category("Behavior") _
     , Description("是否多行"), Bindable(True)> _
    Public Property 是否多行() As Boolean
        Get
            Return TextBox1.Multiline
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.Multiline = Value
        End Set
    End Property
    <Category("Behavior") _
  , Description("最多字符"), Bindable(True)> _
 Public Property 最多字符() As Integer
        Get
            Return TextBox1.MaxLength
        End Get
        Set(ByVal Value As Integer)
            TextBox1.MaxLength = Value
        End Set
    End Property
    <Category("Behavior") _
     , Description("密码输入时显示的字符"), Bindable(True)> _
    Public Property 密码输入() As String
        Get
            ' Relies on implicit conversion between String and the Char type of PasswordChar, so
            ' only one character of the assigned string can take effect.
            Return TextBox1.PasswordChar
        End Get
        Set(ByVal Value As String)
            TextBox1.PasswordChar = Value
        End Set
    End Property

    <Category("Appearance") _
        , Description("光标"), Bindable(True)> _
    Public Property 光标() As System.Windows.Forms.Cursor
        Get
            Return TextBox1.Cursor
        End Get
        Set(ByVal Value As System.Windows.Forms.Cursor)
            TextBox1.Cursor = Value
        End Set
    End Property

    ''' <summary>
    ''' The members are in the same order as HorizontalAlignment (Left 0, Right 1, Center 2), so the
    ''' casts in both directions keep their meaning. Reordering them would swap alignments.
    ''' </summary>
    <Category("Appearance") _
   , Description("对齐方式:   0:左对方式。1:右方式。2:居中方式。"), Bindable(True)> _
Public Property 对齐方式() As S对齐方式
        Get
            Return TextBox1.TextAlign
        End Get
        Set(ByVal Value As S对齐方式)
            TextBox1.TextAlign = Value
        End Set
    End Property
    <Category("Behavior") _
     , Description("自动换行"), Bindable(True)> _
    Public Property 自动换行() As Boolean
        Get
            Return TextBox1.WordWrap
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.WordWrap = Value
        End Set
    End Property

    ''' <summary>
    ''' The members match ScrollBars values 0 to 3 (None, Horizontal, Vertical, Both), which the
    ''' casts below depend on.
    ''' </summary>
    <Category("Appearance") _
  , Description("滚动条:   0:没有。1:水平。2:垂直。3:两者。"), Bindable(True)> _
 Public Property 滚动条() As S滚动条
        Get
            Return TextBox1.ScrollBars
        End Get
        Set(ByVal Value As S滚动条)
            TextBox1.ScrollBars = Value
        End Set
    End Property

    <Category("Behavior") _
     , Description("是否只读"), Bindable(True)> _
    Public Property 只读() As Boolean
        Get
            Return TextBox1.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.ReadOnly = Value
        End Set
    End Property

    <Category("Behavior") _
               , Description("多行编辑文本。"), Bindable(True)> _
    Public Property 多行编辑文本() As String()
        Get
            ' Setting Lines replaces the whole Text with the array joined by line breaks.
            Return TextBox1.Lines
        End Get
        Set(ByVal Value As String())
            TextBox1.Lines = Value
        End Set
    End Property
    ''' <summary>
    ''' The members follow CharacterCasing (Normal 0, Upper 1, Lower 2), which the casts below
    ''' depend on.
    ''' </summary>
    <Category("Behavior") _
    , Description("大小写转换:   0:没有。1:大写。2:小写。"), Bindable(True)> _
   Public Property 大小写转换() As S大小写转换
        Get
            Return TextBox1.CharacterCasing
        End Get
        Set(ByVal Value As S大小写转换)
            TextBox1.CharacterCasing = Value
        End Set
    End Property
    <Category("Behavior") _
     , Description("指示当编辑控件去焦点时，应隐藏选定内容。"), Bindable(True)> _
    Public Property Hideselection() As Boolean
        Get
            Return TextBox1.HideSelection
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.HideSelection = Value
        End Set
    End Property

    <Category("Appearance") _
      , Description("用于显示控件中文本的字体"), Bindable(True)> _
    Public Property 字体() As System.Drawing.Font
        Get
            Return TextBox1.Font
        End Get
        Set(ByVal Value As System.Drawing.Font)
            TextBox1.Font = Value
        End Set
    End Property

    <Category("Appearance") _
    , Description("是否启用该控件"), Bindable(True)> _
   Public Property 是否启用() As Boolean
        Get
            Return TextBox1.Enabled
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.Enabled = Value
        End Set
    End Property
    <Category("Behavior") _
   , Description("是否控件是否接收拖放通知。"), Bindable(True)> _
  Public Property 拖放通知() As Boolean
        Get
            Return TextBox1.AllowDrop
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.AllowDrop = Value
        End Set
    End Property
    <Category("Behavior") _
      , Description("指示在多行编辑控件中是否允许输入制表符。"), Bindable(True)> _
   Public Property 制表符() As Boolean
        Get
            Return TextBox1.AcceptsTab
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.AcceptsTab = Value
        End Set
    End Property
    <Category("Behavior") _
      , Description("指示在多行编辑控件中是否允许输入回车符。"), Bindable(True)> _
   Public Property 回车符() As Boolean
        Get
            Return TextBox1.AcceptsReturn
        End Get
        Set(ByVal Value As Boolean)
            TextBox1.AcceptsReturn = Value
        End Set
    End Property
    ''' <summary>
    ''' Fixed text shown under the Design category. Nothing in this class reads it.
    ''' </summary>
    <Category("Design"), Description("毛才君制作     -XP 按钮。"), Bindable(True)> _
   Public ReadOnly Property 关于() As System.String
        Get
            Return "毛才君制作     -XP 按钮"
        End Get
    End Property

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' Clearing bj first stops MouseMove and MouseLeave from overwriting the focus colours
        ' applied next.
        bj = False
        TextBox1.BackColor = bjs3
        TextBox1.ForeColor = qjs3
        ' MyBase.BackColor is what shows in the two-pixel margin around TextBox1, so it acts as
        ' the border colour.
        MyBase.BackColor = bs3
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ' Idle colours are applied even if the pointer is still over the box. The next MouseMove
        ' switches to the hover set.
        bj = True
        TextBox1.BackColor = bjs1
        TextBox1.ForeColor = qjs1
        MyBase.BackColor = bs1
    End Sub

    Private Sub TextBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseMove
        ' MouseMove fires for each movement, so the hover set is re-applied often. The check
        ' limits this to the unfocused state.
        If bj = True Then
            TextBox1.BackColor = bjs2
            TextBox1.ForeColor = qjs2
            MyBase.BackColor = bs2
        End If
    End Sub

    Private Sub TextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave
        ' Without this check, leaving the box while it is focused would drop the focus colours
        ' until focus changed again.
        If bj = True Then
            TextBox1.BackColor = bjs1
            TextBox1.ForeColor = qjs1
            MyBase.BackColor = bs1
        End If
    End Sub

    Private Sub WindowsXP_文本框_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes the control four pixels taller than TextBox1, two for each margin. For example, a
        ' 20-pixel box gives a 24-pixel control, and the Resize handler then sizes the box back to
        ' 24 - 4 = 20.
        MyBase.Height = TextBox1.Height + 4
    End Sub

    Private Sub WindowsXP_文本框_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps TextBox1 inset by two pixels on every side so the parent background shows as the
        ' border. For example, a 200 x 24 control gives a box at (2,2) of 196 x 20.
        TextBox1.Top = 2
        TextBox1.Left = 2
        TextBox1.Width = MyBase.Width - 4
        TextBox1.Height = MyBase.Height - 4
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Raising with Me as sender lets subscribers see the wrapper control rather than the inner
        ' TextBox1.
        RaiseEvent 改变时(Me, e)
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        RaiseEvent 键盘释放(Me, e)
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' The same KeyPressEventArgs object is passed on, so a subscriber that sets e.Handled
        ' affects how TextBox1 treats the key.
        RaiseEvent 键盘单击(Me, e)
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Like KeyUp and KeyPress, this passes TextBox1's own arguments on unchanged, so Handled
        ' or SuppressKeyPress set by a subscriber reaches the inner box.
        RaiseEvent 键盘按下(Me, e)
    End Sub

End Class
