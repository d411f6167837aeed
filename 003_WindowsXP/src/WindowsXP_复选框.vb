''' <summary>
''' A user control that draws a checkbox from two parts: PictureBox1 shows an image taken from
''' ImageList1, and Label1 shows the text. Two private flags, zt for the checked state and ky for
''' availability, pick the image index in every handler and setter. Resting images are 0
''' (unchecked), 4 (checked) and 8 (unavailable). Hover and pressed images sit one and two indices
''' above those. Click toggles zt only while ky is True, and Load and Resize both lay out the box
''' and the label.
''' </summary>
Public Class WindowsXP_复选框

    ''' <summary>
    ''' Checked state. Click flips it and 状态 sets it; when True, the 4-6 image range is used instead
    ''' of 0-2.
    ''' </summary>
    Private zt As Boolean = False
    ''' <summary>
    ''' Availability flag. While it is False, every handler shows images 8-10 and Click leaves zt
    ''' unchanged.
    ''' </summary>
    Private ky As Boolean = True

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

    End Sub

    Private Sub WindowsXP_复选框_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centers the box vertically. With Me.Height 30 and a box height of 13, the result is 15 -
        ' 6.5 = 8.5, and VB's implicit conversion rounds it to even, giving a Top of 8.
        PictureBox1.Top = Me.Height / 2 - PictureBox1.Height / 2
        Label1.Top = Me.Height / 2 - Label1.Height / 2
        ' The label starts where the box ends and fills the rest of the control's width.
        Label1.Left = PictureBox1.Width
        Label1.Width = Me.Width - PictureBox1.Width
        ' Restores the resting image for the current flags. The same branch appears in Load,
        ' MouseLeave, 状态 and 是否可用.
        If ky = True Then
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(4)
            Else
                PictureBox1.Image = ImageList1.Images.Item(0)
            End If
        Else
            PictureBox1.Image = ImageList1.Images.Item(8)
        End If

    End Sub

    ''' <summary>
    ''' Also handles moves over the control and the label, so the whole area shows the hover image,
    ''' which is one index above the resting one (0→1, 4→5, 8→9).
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, PictureBox1.MouseMove, Label1.MouseMove
        If ky = True Then
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(5)
            Else
                PictureBox1.Image = ImageList1.Images.Item(1)
            End If
        Else
            PictureBox1.Image = ImageList1.Images.Item(9)
        End If
    End Sub

    ''' <summary>
    ''' Drops the hover or pressed image back to the resting one when the pointer leaves any of the
    ''' three parts.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, PictureBox1.MouseLeave, Label1.MouseLeave
        If ky = True Then
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(4)
            Else
                PictureBox1.Image = ImageList1.Images.Item(0)
            End If
        Else
            PictureBox1.Image = ImageList1.Images.Item(8)
        End If
    End Sub

    ''' <summary>
    ''' Branches on ky, so while 是否可用 is off the pressed image is the unavailable one.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, PictureBox1.MouseDown, Label1.MouseDown
        If ky = True Then
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(6)
            Else
                PictureBox1.Image = ImageList1.Images.Item(2)
            End If
        Else
            PictureBox1.Image = ImageList1.Images.Item(10)
        End If

    End Sub

    ''' <summary>
    ''' There is no MouseUp handler, so this Click handler replaces the pressed image set by
    ''' MouseDown.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, PictureBox1.Click, Label1.Click
        If ky = True Then
            ' The toggle happens before the image is chosen. For example, clicking while unchecked
            ' sets zt to True and shows index 4.
            zt = Not zt
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(4)
            Else
                PictureBox1.Image = ImageList1.Images.Item(0)
            End If
        Else
            ' When unavailable, zt stays unchanged and the pressed-unavailable image 10 remains
            ' until the pointer moves or leaves.
            PictureBox1.Image = ImageList1.Images.Item(10)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the Resize layout and resting-image choice, so both are set before any resize
    ''' happens.
    ''' </summary>
    Private Sub WindowsXP_复选框_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Top = Me.Height / 2 - PictureBox1.Height / 2
        Label1.Top = Me.Height / 2 - Label1.Height / 2
        Label1.Left = PictureBox1.Width
        Label1.Width = Me.Width - PictureBox1.Width
        If ky = True Then
            If zt = True Then
                PictureBox1.Image = ImageList1.Images.Item(4)
            Else
                PictureBox1.Image = ImageList1.Images.Item(0)
            End If
        Else
            PictureBox1.Image = ImageList1.Images.Item(8)
        End If

    End Sub

#Region "属性定义"

    ''' <summary>
    ''' The values match System.Drawing.ContentAlignment (1 = TopLeft through 1024 = BottomRight),
    ''' which lets 对齐方式 convert directly to and from Label1.TextAlign.
    ''' </summary>
    Enum S对齐方式
        左上对齐 = 1
        上对齐 = 2
        右上对齐 = 4
        左对齐 = 16
        居中对齐 = 32
        右对齐 = 64
        左下对齐 = 256
        下对齐 = 512
        右下对齐 = 1024
    End Enum

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示控件中的文本。"), System.ComponentModel.Bindable(False)> Public Property 文本() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal Value As String)
            Label1.Text = Value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示复选框中文本的对齐方式。"), System.ComponentModel.Bindable(False)> Public Property 对齐方式() As S对齐方式
        Get
            Return Label1.TextAlign
        End Get
        Set(ByVal Value As S对齐方式)
            Label1.TextAlign = Value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示复选框中文本的字体。"), System.ComponentModel.Bindable(False)> Public Property 字体() As Font
        Get
            Return Label1.Font
        End Get
        Set(ByVal Value As Font)
            Label1.Font = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter redraws immediately with the resting image and raises no event.
    ''' </summary>
    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示复选框的状态。"), System.ComponentModel.Bindable(False)> Public Property 状态() As Boolean
        Get
            Return zt
        End Get
        Set(ByVal Value As Boolean)
            ' The value is stored even when unavailable; only the image depends on ky.
            zt = Value
            If ky = True Then
                If zt = True Then
                    PictureBox1.Image = ImageList1.Images.Item(4)
                Else
                    PictureBox1.Image = ImageList1.Images.Item(0)
                End If
            Else
                PictureBox1.Image = ImageList1.Images.Item(8)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter reports the box width only. The setter makes the box square, gives the label the
    ''' same height, and re-centers both; for example, a value of 16 in a 30-high control gives a
    ''' Top of 7.
    ''' </summary>
    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示复选框的显示框大小。"), System.ComponentModel.Bindable(False)> Public Property 大小() As Short
        Get
            Return PictureBox1.Width
        End Get
        Set(ByVal Value As Short)
            PictureBox1.Width = Value
            PictureBox1.Height = Value
            ' Label1.Width is not recalculated here, so it keeps its old value until the next
            ' Resize.
            Label1.Height = Value
            Label1.Top = Me.Height / 2 - Label1.Height / 2
            PictureBox1.Top = Me.Height / 2 - PictureBox1.Height / 2
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.DescriptionAttribute("指示复选框是否可用。"), System.ComponentModel.Bindable(False)> Public Property 是否可用() As Boolean
        Get
            Return ky
        End Get
        Set(ByVal Value As Boolean)
            ' zt is kept, so re-enabling the control shows the checked state it had before it was
            ' made unavailable.
            ky = Value
            If ky = True Then
                If zt = True Then
                    PictureBox1.Image = ImageList1.Images.Item(4)
                Else
                    PictureBox1.Image = ImageList1.Images.Item(0)
                End If
            Else
                PictureBox1.Image = ImageList1.Images.Item(8)
            End If
        End Set
    End Property


#End Region

End Class
