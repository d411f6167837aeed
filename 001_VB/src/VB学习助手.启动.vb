' Starts the application and, on a timer tick, opens the Jet database file mccj.mcj, fills the
' four docked panels and then checks registration. The check builds one string by interleaving the
' code stored in the registry with ten bytes read near the end of that same file. It builds a
' second string from the C: volume serial number by shifting its digits and XORing them with
' seeded random digits. A missing code or a mismatch turns on the zc timer, which keeps showing
' the one shared registration dialog. The long field list holds the designer-declared controls.
Imports Microsoft.Win32

Partial Public Class VB学习助手
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Owned components are released only on an explicit dispose, not during finalization, and the
    ''' base form is always disposed afterwards.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '必需的设计器变量
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 启动 As System.Windows.Forms.Timer
    Friend WithEvents 标题栏 As System.Windows.Forms.Timer
    Public WithEvents Pd1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Te As System.Windows.Forms.TextBox
    Friend WithEvents Pd2 As System.Windows.Forms.Panel
    Friend WithEvents T1 As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents Img2 As System.Windows.Forms.ImageList
    Friend WithEvents 找 As System.Windows.Forms.Button
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 下 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents 右 As System.Windows.Forms.PictureBox
    Friend WithEvents 左 As System.Windows.Forms.PictureBox
    Friend WithEvents 上右 As System.Windows.Forms.PictureBox
    Friend WithEvents 上左 As System.Windows.Forms.PictureBox
    Friend WithEvents 上 As System.Windows.Forms.PictureBox
    Friend WithEvents 右上 As System.Windows.Forms.PictureBox
    Friend WithEvents 左上 As System.Windows.Forms.PictureBox
    Friend WithEvents ico1 As System.Windows.Forms.PictureBox
    Friend WithEvents 关闭 As System.Windows.Forms.PictureBox
    Friend WithEvents L2 As System.Windows.Forms.ListView
    Friend WithEvents 最大化 As System.Windows.Forms.PictureBox
    Friend WithEvents 最小化 As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents top2 As System.Windows.Forms.PictureBox
    Friend WithEvents topMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents Menu还原 As System.Windows.Forms.MenuItem
    Friend WithEvents Menu最小化 As System.Windows.Forms.MenuItem
    Friend WithEvents Menu最大化 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Img As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Menu退出 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents WindowsXP_文本框1 As Windows_XP_文本框.WindowsXP_文本框
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents l3 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Menu隐藏 As System.Windows.Forms.MenuItem
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Menu显示 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Pd3 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Nt As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents LsB1 As System.Windows.Forms.ListBox
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents top1 As System.Windows.Forms.Panel
    Friend WithEvents p4t1 As System.Windows.Forms.TextBox
    Friend WithEvents Pd4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region

    ''' <summary>
    ''' One registration dialog instance is shared by the startup check and by every zc tick, so
    ''' each ShowDialog reuses the same form.
    ''' </summary>
    Dim zcxt As New 注册
    Public 标题文字 As String = "VB学习助手"
    ''' <summary>
    ''' This is the ANSI entry point. The volume serial number comes back through the ByRef Integer
    ''' argument, and the string buffers must be preallocated by the caller.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32.dll" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Short, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    Public 标题字体 As New Font("宋体", 8)

    ''' <summary>
    ''' WinForms needs a single-threaded apartment. Application.Run keeps the message loop alive
    ''' until this form closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New VB学习助手)
    End Sub

    Private Sub 启动_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 启动.Tick
        ' Each buffer is 255 NUL characters, so the API has writable space, and its length is
        ' passed as the size.
        Dim st1 As String = New String(Chr(0), 255), FileSN As String = New String(Chr(0), 255), SN1 As String, SN2 As String, SN3 As String, efmsg As String, ef As Short, i As Short, efh As Short
        Dim dirn As String = "c:\"
        ' Only the serial number written into WindowsXP.S is used later. The flag and length
        ' outputs are thrown away.
        GetVolumeInformation(dirn, st1, Len(st1), WindowsXP.S, 0, 0, FileSN, Len(FileSN)) '取得机器码
        Dim rk As RegistryKey, zcm As String
        ' CreateSubKey opens the key, or creates it when it is missing. An unregistered machine
        ' then reads the default marker instead of failing.
        rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\\syrora\\VB学习助手\\1.0")
        zcm = rk.GetValue("ZC", "无")
        Dim by As Byte() = New Byte(9) {}
        FileOpen(1, ".\mccj.mcj", OpenMode.Binary, OpenAccess.Read)
        ' In Binary mode the record number is a 1-based byte position. This call fills the 10-byte
        ' array starting 36 bytes before the end of the file.
        FileGet(1, by, FileLen(".\mccj.mcj") - 36)
        '读取
        FileClose(1)
        Dim pd As String
        '用于校正的临时变量区
        For i = 0 To 9
            pd += CChar(Chr(by(i)))
        Next
        ' The error handler covers only the steps from here on. Failures in the volume, registry
        ' or file reads above are not routed to L0.
        On Error GoTo L0
        启动.Enabled = False
        Pd1.Dock = DockStyle.Fill
        Pd2.Dock = DockStyle.Fill
        Pd3.Dock = DockStyle.Fill
        Pd4.Dock = DockStyle.Fill
        ' The file that supplied the check bytes is also opened as the Jet database. The
        ' connection must be open before the pda routines run.
        WindowsXP.con1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\mccj.mcj"
        WindowsXP.con1.CommandTimeout = 30
        WindowsXP.con1.Open()
        pda4()
        pda3()
        pda2()
        pda1()
        Pd1.Visible = 1
        状态栏提示.Text = "完成"
        ' Or evaluates both sides. The dialog is shown modally, so the method waits here and then
        ' returns without running the comparison.
        If zcm = "无" Or pd = "无" Then
            zc.Enabled = 1
            zcxt.ShowDialog()
            Exit Sub
        End If
        '已经注册就结束
        For ef = 1 To Len(zcm)
            ' Characters from the stored code and the file bytes alternate, and the stored code's
            ' length sets the count. For example, code "12" with file bytes "ab…" gives "1a2b".
            SN1 += Mid(zcm, ef, 1)
            SN1 += Mid(pd, ef, 1)
        Next
        ' The serial digits are walked from last to first. Each digit d adds two digits: d+3 with
        ' 9 removed above 9, then d-2 with 9 added below 0. Digit 8 gives "26" and digit 1 gives
        ' "48".
        For ef = Len(WindowsXP.S) To 1 Step -1
            efh = CDbl(Mid(WindowsXP.S, ef, 1)) + 3
            If efh > 9 Then efh -= 9
            '如果大于九的话就从整数位中把个位取出来
            SN2 += CStr(efh)
            efh = CDbl(Mid(WindowsXP.S, ef, 1)) - 2
            If efh < 0 Then efh += 9
            '小于零的话则加九。
            SN2 += CStr(efh)
        Next
        Randomize(16)
        '播种，spring festval love you.
        '我以前只用过几天VB,所以其中诸多代码不知道能否成功，
        For ef = 1 To Len(SN2)
            ' Int(Rnd()*10) is 0–9, and XOR with a digit 0–9 stays within 0–15, so only the over-9
            ' branch can fire. For example, 9 Xor 6 is 15, which becomes 6, while 6 Xor 3 is 5 and
            ' stays 5.
            efmsg = CStr(Int(Rnd() * 10) Xor Mid(SN2, ef, 1))
            '以第一个数字为8，第二个数字是5为例，8的二进制是01000  5的二进制是0101  Xor是异或的意思
            '8 Xor 5 就是 01000 Xor 0101 从上到下，从右到左，数值相同则为零值不同则为一值，
            '01000 Xor 0101 ==1101  转化为十进制等于十三.因为大于九不行，就减掉九，等于四。

            If CDbl(efmsg) > 9 Then
                efmsg -= 9
            ElseIf CDbl(efmsg) < 0 Then
                efmsg += 9
            End If
            '又上去小于零的话就加上九
            SN3 = SN3 + efmsg
        Next
        '累加啦!
        If SN1 <> SN3 Then zc.Enabled = 1 : zcxt.ShowDialog() : Exit Sub
        ' The zc timer is switched off only when the two strings match exactly.
        zc.Enabled = 0
        Exit Sub
' Any trapped error shows its number and then ends the whole process.
L0:     MsgBox("失败" & CStr(Err.Number))
        End
    End Sub

    ''' <summary>
    ''' While zc is enabled, each tick reopens the modal dialog. Errors, such as the dialog already
    ''' being shown, are ignored.
    ''' </summary>
    Private Sub zc_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zc.Tick
        On Error Resume Next
        zcxt.ShowDialog()
    End Sub

#Region "标题栏拖动"

    ''' <summary>
    ''' Per the region name, this state belongs to title-bar dragging. The shown code never reads or
    ''' writes it.
    ''' </summary>
    Private mouseOffset As Point
    Private isMouseDown As Boolean = False
#End Region

    Dim lin As New ArrayList

End Class
