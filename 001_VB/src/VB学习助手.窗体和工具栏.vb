' Draws and drives a custom title bar for the main form and loads study material from an ADO
' database into its panels. The strip 上 acts as the caption: its mouse handlers move the form by
' screen position, and the close, maximize and minimize buttons swap images from the Img list by
' hover and press state. Maximize state is read from the shared WindowsXP.max1 flag, and every
' maximize or restore path goes through WindowsXP.max, while minimizing hides the form and flips
' the show and hide menu items. Toolbar buttons reopen the shared recordset WindowsXP.rs on one
' table and show its panel; pda1 and pda4 fill the tree and list, and their selection handlers
' filter that same recordset by the chosen title or function name.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class VB学习助手
    Inherits System.Windows.Forms.Form

    '--------------------------------窗体标题栏部分--------------------------------

    Private Sub XP_窗体1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A maximize that reaches the form through the system is turned back to Normal and routed
        ' through WindowsXP.max, so it goes through the same call as the button, the menu and the
        ' caption double click.
        WindowsXP.fo(Me, 上)
        If Not Me Is Nothing AndAlso Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            WindowsXP.max(Me, 最大化, Img)
        End If
    End Sub
    Private Sub 上_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The offset turns screen mouse positions into the form Location by subtracting the
            ' press point within 上 plus the frame border and caption sizes. For a press at (30,
            ' 10), a border of 4 by 4 and a caption of 23, the offset is (-34, -37), so a mouse at
            ' screen (500, 300) puts the form at (466, 263).
            Dim xOffset As Integer = -e.X - SystemInformation.FrameBorderSize.Width
            Dim yOffset As Integer = -e.Y - SystemInformation.CaptionHeight _
                         - SystemInformation.FrameBorderSize.Height
            mouseOffset = New Point(xOffset, yOffset)
            isMouseDown = True
        End If
    End Sub
    Private Sub 上_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上.MouseMove
        ' isMouseDown and mouseOffset are set only by a left press on 上, so moves before that are
        ' ignored; MousePosition is in screen coordinates, and adding the offset keeps the press
        ' point under the cursor.
        If (isMouseDown) Then
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub
    Private Sub 上_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 上.MouseUp
        ' Only the left button ends the drag, matching the only button that starts it.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    Private Sub 关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭.Click
        Me.Close()
    End Sub
    Private Sub 最小化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最小化.Click
        ' The form is hidden rather than minimized, and the hide item is disabled and the show
        ' item enabled so the menu offers only the way back; Menu最小化 and Menu隐藏 repeat these same
        ' three steps.
        Menu隐藏.Enabled = False
        Menu显示.Enabled = True
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Img holds the caption button images in groups of three, normal, hover and pressed: 0 to 2
    ''' for close, 3 to 5 for maximize, 6 to 8 for maximize while WindowsXP.max1 is True, and 9 to
    ''' 11 for minimize.
    ''' </summary>
    Private Sub 最小化_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 最小化.MouseMove
        最小化.Image = Img.Images(10)
    End Sub
    Private Sub 最小化_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最小化.MouseLeave
        最小化.Image = Img.Images(9)
    End Sub
    Private Sub 最小化_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 最小化.MouseDown
        最小化.Image = Img.Images(11)
    End Sub

    Private Sub 关闭_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 关闭.MouseMove
        关闭.Image = Img.Images(1)
    End Sub
    Private Sub 关闭_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭.MouseLeave
        关闭.Image = Img.Images(0)
    End Sub
    Private Sub 关闭_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 关闭.MouseDown
        关闭.Image = Img.Images(2)
    End Sub

    Private Sub 最大化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最大化.Click
        WindowsXP.max(Me, 最大化, Img)
    End Sub
    Private Sub 最大化_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 最大化.MouseMove
        ' Image and tooltip follow WindowsXP.max1, using the 6 to 8 set when the flag is True and
        ' the 3 to 5 set otherwise; the leave and press handlers below apply the same rule.
        If WindowsXP.max1 = True Then
            最大化.Image = Img.Images(7)
            ToolTip1.SetToolTip(最大化, "最小化")
        Else
            最大化.Image = Img.Images(4)
            ToolTip1.SetToolTip(最大化, "最大化")
        End If
    End Sub
    Private Sub 最大化_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最大化.MouseLeave
        If WindowsXP.max1 = True Then
            最大化.Image = Img.Images(6)
            ToolTip1.SetToolTip(最大化, "最小化")
        Else
            最大化.Image = Img.Images(3)
            ToolTip1.SetToolTip(最大化, "最大化")
        End If
    End Sub
    Private Sub 最大化_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 最大化.MouseDown
        If WindowsXP.max1 = True Then
            最大化.Image = Img.Images(8)
            ToolTip1.SetToolTip(最大化, "最小化")
        Else
            最大化.Image = Img.Images(5)
            ToolTip1.SetToolTip(最大化, "最大化")
        End If
    End Sub

    Private Sub 上_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上.DoubleClick
        ' Double clicking the caption strip has the same effect as the maximize button.
        WindowsXP.max(Me, 最大化, Img)
    End Sub
    ''' <summary>
    ''' Drawing through CreateGraphics does not persist after a repaint, so the title is drawn again
    ''' on every tick. 标题字体 must be set before this timer runs, because DrawString rejects a
    ''' Nothing font.
    ''' </summary>
    Private Sub 标题栏_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 标题栏.Tick
        ' A new graphics object and brush are created each tick and disposed at the end of it; the
        ' text goes at (25, 5) in 上's client coordinates.
        Dim g As Graphics = 上.CreateGraphics
        Dim B As New Drawing.SolidBrush(Drawing.Color.Blue)
        g.DrawString(Me.标题文字, 标题字体, B, 25, 5)
        B.Dispose()
        g.Dispose()
    End Sub

    Private Sub ico1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ico1.Click
        topMenu.Show(Me.ico1, MousePosition)

    End Sub
    Private Sub Menu退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu退出.Click
        Me.Close()

    End Sub
    Private Sub Menu最大化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu最大化.Click
        WindowsXP.max(Me, 最大化, Img)
        ' Maximize and restore each disable themselves and enable the other, so the menu offers
        ' only the opposite action, while both call the same WindowsXP.max.
        Menu最大化.Enabled = False
        Menu还原.Enabled = True
    End Sub
    Private Sub Menu最小化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu最小化.Click
        Menu隐藏.Enabled = False
        Menu显示.Enabled = True
        Me.Hide()
    End Sub
    Private Sub Menu还原_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu还原.Click
        WindowsXP.max(Me, 最大化, Img)
        Menu最大化.Enabled = True
        Menu还原.Enabled = False
    End Sub

    '--------------------------------窗体标题栏结束--------------------------------
    Private Sub XP_窗体_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' WindowsXP.fo is also called on every Resize; the 启动 timer is enabled only after the form
        ' has been shown.
        WindowsXP.fo(Me, 上)
        Me.Show()
        启动.Enabled = True
    End Sub
    Private Sub VB学习系统_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Nt.Visible = False
    End Sub
    Private Sub Menu隐藏_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu隐藏.Click
        Menu隐藏.Enabled = False
        Menu显示.Enabled = True
        Me.Hide()
    End Sub
    Private Sub Menu显示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu显示.Click
        Menu隐藏.Enabled = True
        Menu显示.Enabled = False
        Me.Show()
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        ' The check mark is toggled by hand and TopMost is copied from it, so the item and the
        ' window's always-on-top state stay in step.
        If MenuItem3.Checked = True Then
            MenuItem3.Checked = False
        Else
            MenuItem3.Checked = True
        End If
        Me.TopMost = MenuItem3.Checked

    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Opens the page with the shell's default handler for the address.
        System.Diagnostics.Process.Start("http://www.softhome.example/rj.htm?name=VB学习助手")

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        If e.Button.Text = "帮助" Then
            ' The help file path is relative, so it resolves against the process's current
            ' directory.
            System.Diagnostics.Process.Start(".\帮助.chm")
        Else

            ' State 1 means the recordset is open, and it is closed before being replaced. The
            ' Open calls below use cursor type 2 (dynamic) and lock type 4 (batch optimistic) on
            ' con1.
            If WindowsXP.rs.State = 1 Then WindowsXP.rs.Close()
            ' Every other button, including 关于本人, replaces the shared recordset, so the filter
            ' handlers afterwards work on the new table; after 关于本人 it stays unopened.
            WindowsXP.rs = New ADODB.Recordset
            Select Case e.Button.Text

                Case "基础知识"
                    WindowsXP.rs.Open("select * from 基础知识", con1, 2, 4)
                    ' One of Pd1 to Pd4 is left visible per table: Pd1 for 基础知识, Pd4 for 函数大全, Pd2
                    ' for WinAPI, and Pd3 shared by 实例代码 and 文章阅读, which differ only in whether
                    ' ComboBox2 is shown.
                    Pd1.Visible = True
                    Pd2.Visible = False
                    Pd3.Visible = False
                    Pd4.Visible = False
                Case "函数大全"
                    WindowsXP.rs.Open("select * from 函数大全", con1, 2, 4)
                    Pd1.Visible = False
                    Pd2.Visible = False
                    Pd3.Visible = False
                    Pd4.Visible = True
                Case "API 函数"
                    WindowsXP.rs.Open("select * from WinAPI", con1, 2, 4)
                    Pd1.Visible = False
                    Pd2.Visible = True
                    Pd3.Visible = False
                    Pd4.Visible = False
                Case "实例代码"
                    WindowsXP.rs.Open("select * from 实例代码", con1, 2, 4)
                    ComboBox2.Visible = True
                    Pd1.Visible = False
                    Pd2.Visible = False
                    Pd3.Visible = True
                    Pd4.Visible = False
                    pda3()
                    L2.Items.Clear()
                    l3.Clear()
                    ComboBox2.Items.Clear()
                Case "文章阅读"
                    WindowsXP.rs.Open("select * from 文章阅读", con1, 2, 4)
                    ComboBox2.Visible = False
                    Pd1.Visible = False
                    Pd2.Visible = False
                    Pd3.Visible = True
                    Pd4.Visible = False
                    pda5()
                    L2.Items.Clear()
                    l3.Clear()
                Case "关于本人"
                    Dim sh As 关于
                    sh = New 关于()
                    sh.ShowDialog()
            End Select
        End If
    End Sub
#Region "基础知识"
    Public Sub pda1()
        ' Reopens the table itself instead of reusing the toolbar's recordset, so it works
        ' whatever rs held before.
        If WindowsXP.rs.State = 1 Then WindowsXP.rs.Close()
        WindowsXP.rs = New ADODB.Recordset
        WindowsXP.rs.Open("select * from 基础知识", con1, 2, 4)
        WindowsXP.rs.MoveFirst()
        ' Setting Filter moves the cursor to the first matching record, so each loop starts at the
        ' top of its category without another MoveFirst. Category k goes under top-level node k of
        ' T1, so the six category nodes must already exist in this order.
        WindowsXP.rs.Filter = "类别='VB编程基础'"
        ' T1 is hidden while nodes are added and shown again at the end. Children are appended
        ' without clearing, so a second call adds every title again.
        T1.Visible = False

        Do While Not WindowsXP.rs.EOF
            T1.Nodes(0).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        WindowsXP.rs.Filter = "类别='用户界面设计'"
        Do While Not WindowsXP.rs.EOF
            T1.Nodes(1).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        WindowsXP.rs.Filter = "类别='错误处理'"
        Do While Not WindowsXP.rs.EOF
            T1.Nodes(2).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        WindowsXP.rs.Filter = "类别='数据库编程'"
        Do While Not WindowsXP.rs.EOF
            T1.Nodes(3).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        WindowsXP.rs.Filter = "类别='多媒体编程'"
        Do While Not WindowsXP.rs.EOF
            T1.Nodes(4).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        WindowsXP.rs.Filter = "类别='TCP/IP编程'"
        Do While Not WindowsXP.rs.EOF
            T1.Nodes(5).Nodes.Add(WindowsXP.rs.Fields("标题").Value)

            WindowsXP.rs.MoveNext()
        Loop
        T1.Visible = True
    End Sub
    Private Sub T1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles T1.AfterSelect
        On Error Resume Next
        ' Quotes are doubled for the filter literal, so It's becomes 标题='It''s'. Selecting a
        ' category node, or a title after rs holds another table, finds no record or fails; the
        ' error is skipped and Te keeps its previous text. With duplicate titles the first match
        ' is shown.
        WindowsXP.rs.Filter = "标题='" & Replace(T1.SelectedNode.Text, "'", "''") & "'"
        Te.Text = WindowsXP.rs.Fields("内容").Value
    End Sub
#End Region

#Region "函数大全"
    Public Sub pda4()
        ' Like pda1, reopens the table and adds every 函数 value in table order, without clearing
        ' LsB1 first.
        If WindowsXP.rs.State = 1 Then WindowsXP.rs.Close()
        WindowsXP.rs = New ADODB.Recordset
        WindowsXP.rs.Open("select * from 函数大全", con1, 2, 4)
        WindowsXP.rs.MoveFirst()
        Do While Not WindowsXP.rs.EOF
            LsB1.Items.Add(WindowsXP.rs.Fields("函数").Value)

            WindowsXP.rs.MoveNext()
        Loop
    End Sub
    Private Sub LsB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LsB1.Click
        On Error Resume Next
        ' CStr turns a missing selection into an empty string, so the filter matches no row, the
        ' read fails silently and p4t1 keeps its text; quotes are doubled as in T1_AfterSelect.
        WindowsXP.rs.Filter = "函数='" & Replace(CStr(LsB1.SelectedItem), "'", "''") & "'"
        p4t1.Text = WindowsXP.rs.Fields("说明").Value

    End Sub
#End Region

End Class
