' Implements a borderless registration dialog. Three header controls let the user drag the window,
' and Timer1 counts down before the close button becomes active. On load, the form derives an
' expected code from S into TextBox3 and a3. When the entered code matches a3, Button3 splits a3
' into alternating characters, stores one half in the registry and writes the other into a file,
' then starts the executable again and ends. Button2 opens a help page.
Imports Microsoft.Win32
Public Class 注册
    ''' <summary>
    ''' All three drag handler sets share mouseOffset and isMouseDown; a left press sets them and a
    ''' left release clears the flag.
    ''' </summary>
    Dim mouseOffset As Point
    Dim isMouseDown As Boolean = False
    ''' <summary>
    ''' Counts down from 7, once per Timer1 tick; the local aa in 注册_Load is a separate variable.
    ''' </summary>
    Dim aa As Short = 7
    ''' <summary>
    ''' Built up by 注册_Load; until then it is Nothing, which &amp; treats as an empty string.
    ''' </summary>
    Dim a3 As String
    Private Declare Function GetVolumeInformation Lib "kernel32.dll" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByVal lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Long, ByVal lpFileSystemFlags As Long, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Long) As Integer
    Private Sub 上上_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseDown
        If e.Button = MouseButtons.Left Then
            ' MouseMove adds this offset to the screen cursor position, so the form keeps a fixed
            ' distance from the cursor while dragging. For example, with e.X=10 and a border width
            ' of 4, X = -10-4-80 = -94, and a cursor at x=500 puts the form at x=406.
            Dim point_X As Integer = 0 - e.X - SystemInformation.FrameBorderSize.Width - 80
            Dim point_Y As Integer = 0 - (e.Y + SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(point_X, point_Y)
            isMouseDown = True
        End If
    End Sub
    Private Sub 上上_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseMove
        If isMouseDown Then
            'Get the new location
            Dim mousePos As Point = MousePosition
            ' Point is a structure, so Offset changes only this local copy; the result is then
            ' assigned to Location.
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub
    Private Sub 上上_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上上.MouseUp
        If e.Button = MouseButtons.Left Then

            isMouseDown = False
        End If
    End Sub
    Private Sub 上左_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseDown
        If e.Button = MouseButtons.Left Then
            Dim point_X As Integer = 0 - e.X - SystemInformation.FrameBorderSize.Width
            Dim point_Y As Integer = 0 - (e.Y + SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(point_X, point_Y)
            isMouseDown = True
        End If
    End Sub
    Private Sub 上左_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseMove
        If isMouseDown Then
            'Get the new location
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub
    Private Sub 上左_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上左.MouseUp
        If e.Button = MouseButtons.Left Then

            isMouseDown = False
        End If
    End Sub

    Private Sub 上右_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseDown
        If e.Button = MouseButtons.Left Then
            ' This handler subtracts the control's own Left instead of a fixed constant, so the
            ' form does not jump when the drag starts on this control.
            Dim point_X As Integer = 0 - e.X - SystemInformation.FrameBorderSize.Width - 上右.Left
            Dim point_Y As Integer = 0 - (e.Y + SystemInformation.CaptionHeight) - SystemInformation.FrameBorderSize.Height + 25
            mouseOffset = New Point(point_X, point_Y)
            isMouseDown = True
        End If
    End Sub
    Private Sub 上右_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseMove
        If isMouseDown Then
            'Get the new location
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub
    Private Sub 上右_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上右.MouseUp
        If e.Button = MouseButtons.Left Then

            isMouseDown = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clicks do nothing while the countdown is still running.
        If Timer1.Enabled = False Then Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        aa -= 1
        Button1.Text = aa
        If aa = 0 Then
            Button1.Text = "关闭"

            Timer1.Enabled = False
        End If
    End Sub

    Private Sub 注册_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any conversion error, such as a non-digit in S, is skipped silently, and dd keeps its
        ' previous value.
        On Error Resume Next
        Dim aa, bb As String
        Dim cc, dd As Short
        TextBox3.Clear()
        ' Walks S from its last character to its first and emits two digits for each one: d+3,
        ' wrapped by subtracting 9, and d-2, wrapped by adding 9. For example, 8 gives 2 then 6,
        ' and 1 gives 4 then 8, so TextBox3 ends up twice the length of S.
        For cc = Len(S) To 1 Step -1
            dd = Mid(S, cc, 1) + 3
            If dd > 9 Then dd -= 9
            TextBox3.AppendText(dd)
            dd = Mid(S, cc, 1) - 2
            If dd < 0 Then dd += 9
            TextBox3.AppendText(dd)
        Next
        Randomize(16)
        For cc = 1 To Len(TextBox3.Text)
            aa = Mid(TextBox3.Text, cc, 1)
            ' A random digit from 0 to 9 XOR a code digit gives a value from 0 to 15, and anything
            ' above 9 is reduced by 9. For example, 6 Xor 9 = 15 becomes 6, while 3 Xor 4 = 7
            ' stays as it is.
            bb = Int(Rnd() * 10) Xor aa
            If bb > 9 Then
                bb -= 9
            ElseIf bb < 0 Then
                bb += 9
            End If
            ' Appends one digit per TextBox3 character, so a3 has the same length as TextBox3.
            a3 = a3 & bb
        Next cc
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' An empty user name stops the handler before the code is checked.
        If TextBox1.Text = "" Then MsgBox("请输入用户名!!", MsgBoxStyle.Information, "注册") : Exit Sub
        Dim a, b As String
        ' The entered code must equal a3 exactly, as a string.
        If TextBox2.Text = a3 Then
            Dim reg As RegistryKey
            reg = Registry.LocalMachine.CreateSubKey("SOFTWARE\\syrora\\VB学习助手\\1.0")
            reg.SetValue("User", TextBox1.Text)
            reg.SetValue("Title", "VB学习助手")
            reg.SetValue("Description", "")
            reg.SetValue("Company", "syrora")
            reg.SetValue("Product", "VB学习工具——VB学习助手")
            reg.SetValue("Copyright", "syrora——brivaza 版权所有 (C) 2006-2010")
            reg.SetValue("Trademark", "syrora——VB学习工具")
            reg.SetValue("FilePath", Reflection.Assembly.GetExecutingAssembly.Location)
            reg.SetValue("Version", "1.0.0.0")
            reg.SetValue("Guid", "6DCB5664-A688-4D41-AE51-8E95C8FCB50C")
            Dim d As Short
            ' Splits a3 by position: a takes characters 1, 3, 5… and b takes 2, 4, 6…. For
            ' example, "123456" gives a="135" and b="246".
            For d = 1 To Len(TextBox3.Text) - 1 Step 2
                a = a & Mid(a3, d, 1)
                b = b & Mid(a3, d + 1, 1)
            Next
            If rs.State Then con1.Close()
            FileOpen(1, ".\mccj.mcj", OpenMode.Binary, OpenAccess.Write, OpenShare.Default)
            ' In binary mode the position counts from 1, so b overwrites bytes starting at
            ' FileLen-36, near the end of the file; a String is written as raw characters with no
            ' length prefix.
            FilePut(1, b, FileLen(".\mccj.mcj") - 36)
            FileClose(1)
            reg.SetValue("ZC", a)
            MsgBox("注册成功！！")
            ' A new instance of the executable is started, and the End that follows terminates
            ' this one at once.
            Shell(Reflection.Assembly.GetExecutingAssembly.Location)
            End
            Me.Close()
        Else
            MsgBox("注册码错误", MsgBoxStyle.Exclamation, "注册")

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '打开帮助
        Dim Path As String
        ' Together with the mk:@MSITStore: prefix, the "::/" suffix asks the HTML Help viewer to
        ' open the 注册.htm topic inside 帮助.chm.
        Path = IO.Path.GetFullPath(".") & ".\帮助.chm::/注册.htm"
        Dim myProcess As New System.Diagnostics.Process
        myProcess.StartInfo.FileName = "mk:@MSITStore:" & Path
        myProcess.Start()
    End Sub
End Class
