' Builds and drives a browser for Windows API entries stored in the WinAPI table, all read through
' the shared recordset rs. pda2 opens the recordset once and fills three views: an alphabetical
' list (lv), a category tree (p3) and a search result list (Lv2). Selecting an entry in any view
' narrows rs.Filter to that function name and then calls f1, which renders the current record into
' RichTextBox1. Because every view reuses the same recordset, each filter replaces the previous
' one, so f1 must follow the filter it depends on. pda3 and pda5 only refill the L1 list with
' fixed category names.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class VB学习助手
    Inherits System.Windows.Forms.Form
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents WindowsXP_文本框3 As Windows_XP_文本框.WindowsXP_文本框
    Public WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents WindowsXP_文本框2 As Windows_XP_文本框.WindowsXP_文本框
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents WindowsXP_文本框4 As Windows_XP_文本框.WindowsXP_文本框
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents Lv2 As System.Windows.Forms.ListView
    Friend WithEvents WindowsXP_复选框1 As Windows_XP_复选框_.WindowsXP_复选框
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents 状态栏提示 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Must run before any handler below, since they all read rs. Existing contents of rs are
    ''' closed first so the reopened recordset starts at the first row of the whole table.
    ''' </summary>
    Public Sub pda2()
        Dim a As Integer
        If rs.State = 1 Then rs.Close()
        rs = New ADODB.Recordset
        rs.Open("select * from WinAPI", con1, 2, 4)
        rs.MoveFirst()
        a = 0
        While Not rs.EOF
            lv.Items.Add(rs.Fields("函数").Value)
            ' Attaches 作用 by position, which assumes the item just added sits at index a, i.e.
            ' that lv keeps insertion order.
            lv.Items(a).SubItems.Add(rs.Fields("作用").Value)
            a = a + 1
            rs.MoveNext()
        End While
        Panel4.Visible = True
        lv.Visible = True
        WindowsXP_文本框3.Visible = True
        ' All three panels fill the same area, so the 索引/搜索/目录 handlers switch pages purely by
        ' toggling Visible.
        P1.Dock = DockStyle.Fill
        P2.Dock = DockStyle.Fill
        p3.Dock = DockStyle.Fill
        p3.Nodes.Add("网络函数")
        ' Setting Filter moves rs to the first matching record, so each loop restarts even though
        ' the previous loop left rs at EOF.
        rs.Filter = "分类 = '网络函数'"
        While Not rs.EOF
            ' Node indexes 0 to 12 follow the order of the Add calls, so adding or reordering a
            ' category means renumbering every later Nodes(n).
            p3.Nodes(0).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("打印函数")
        rs.Filter = "分类 = '打印函数'"
        While Not rs.EOF
            p3.Nodes(1).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("同步函数")
        rs.Filter = "分类 = '同步函数'"
        While Not rs.EOF
            p3.Nodes(2).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("绘图函数")
        rs.Filter = "分类 = '绘图函数'"
        While Not rs.EOF
            p3.Nodes(3).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("菜单函数")
        rs.Filter = "分类 = '菜单函数'"
        While Not rs.EOF
            p3.Nodes(4).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("文件处理函数")
        rs.Filter = "分类 = '文件处理函数'"
        While Not rs.EOF
            p3.Nodes(5).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("设备场景函数")
        rs.Filter = "分类 = '设备场景函数'"
        While Not rs.EOF
            p3.Nodes(6).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("控件与消息函数")
        rs.Filter = "分类 = '控件与消息函数'"
        While Not rs.EOF
            p3.Nodes(7).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("硬件与系统函数")
        rs.Filter = "分类 = '硬件与系统函数'"
        While Not rs.EOF
            p3.Nodes(8).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("文本和字体函数")
        rs.Filter = "分类 = '文本和字体函数'"
        While Not rs.EOF
            p3.Nodes(9).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("进程和线程函数")
        rs.Filter = "分类 = '进程和线程函数'"
        While Not rs.EOF
            p3.Nodes(10).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("Windows消息函数")
        rs.Filter = "分类 = 'Windows消息函数'"
        While Not rs.EOF
            p3.Nodes(11).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        p3.Nodes.Add("位图、图标和光栅运算函数")
        rs.Filter = "分类 = '位图、图标和光栅运算函数'"
        While Not rs.EOF
            p3.Nodes(12).Nodes.Add(rs.Fields("函数").Value)
            rs.MoveNext()
        End While
        ' Selects the first search column (作用) so the search button has a valid case from the
        ' start.
        ComboBox1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Clearing Text and then assigning SelectedText repeatedly appends each piece at the caret in
    ''' the colour set just before it, giving a red heading, a blue indented value and green rules.
    ''' Fields(0) and Fields(1) are read by position, so the table's column order matters. It
    ''' renders whatever record rs currently points at.
    ''' </summary>
    Public Function f1()
        RichTextBox1.Text = ""
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 函数 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields(0).Value & vbCrLf
        RichTextBox1.SelectionColor = Color.YellowGreen
        RichTextBox1.SelectedText = "=================================================================================== " & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 作用 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields(1).Value & vbCrLf
        RichTextBox1.SelectionColor = Color.YellowGreen
        RichTextBox1.SelectedText = "=================================================================================== " & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 别名 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("别名").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.YellowGreen
        RichTextBox1.SelectedText = "=================================================================================== " & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 库名 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("库名").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 说明 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("说明").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 返回值 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("返回值").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 参数表 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("参数表").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 例程 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "    " & rs.Fields("例程").Value & vbCrLf
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectedText = "[ 其他 ]" & vbCrLf
        RichTextBox1.SelectionColor = Color.Blue
        ' The last value has no trailing line break, so the box does not end with an empty line.
        RichTextBox1.SelectedText = "    " & rs.Fields("其它").Value

        ' The API column goes to the separate declaration box rather than the rich text view.
        WindowsXP_文本框3.文本框内容 = rs.Fields("API").Value

    End Function

    ''' <summary>
    ''' On Error Resume Next absorbs the out-of-range index at the first or last item and the
    ''' missing selection when nothing is selected, so the keys then do nothing.
    ''' </summary>
    Private Sub WindowsXP_文本框2_键盘按下(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WindowsXP_文本框2.键盘按下
        Dim i As Integer
        On Error Resume Next
        If e.KeyCode = Keys.Up Then '上移
            i = lv.SelectedItems(0).Index
            lv.Items(i - 1).Selected = True
            ' Scrolling to the last item first makes the second call scroll back up, leaving the
            ' target near the top of the view instead of at its edge.
            lv.EnsureVisible(lv.Items.Count - 1) : lv.EnsureVisible(i - 1)
            Exit Sub
        End If

        If e.KeyCode = Keys.Down Then '下移
            i = lv.SelectedItems(0).Index
            lv.Items(i + 1).Selected = True
            lv.EnsureVisible(lv.Items.Count - 1) : lv.EnsureVisible(i + 1)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Scans from the end of the list toward the start, comparing case-insensitively as strings,
    ''' and stops at the first item that sorts below the typed text; the item after it is the
    ''' closest match. Example: items abc, abd, b and input "abd" stops at "abc" (a = 0), selecting
    ''' "abd".
    ''' </summary>
    Private Sub WindowsXP_文本框2_改变时(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowsXP_文本框2.改变时
        Dim a As Integer, b As Integer
        b = lv.Items.Count - 1
        For a = b To 0 Step -1
            If LCase(WindowsXP_文本框2.文本框内容) > LCase(lv.Items(a).Text) Then
                Exit For
            ElseIf LCase(WindowsXP_文本框2.文本框内容) > LCase(lv.Items(a).Text) Then
                a = a - 1
                Exit For
            End If
        Next
        ' If no item sorts below the input, the loop ends with a = -1 and index 0 is selected. If
        ' every item sorts below it, a + 1 is past the end and the selection stays.
        If a + 1 < lv.Items.Count Then
            lv.Items(a + 1).Selected = True
            lv.EnsureVisible(lv.Items.Count - 1) : lv.EnsureVisible(a + 1)
            ' Calls the click handler directly so the detail view follows the typed text without a
            ' mouse click.
            lv_Click(lv, Nothing)
        End If
    End Sub

    Private Sub lv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.Click
        ' Single quotes in the name are doubled so the filter string stays well formed, e.g. a
        ' name O'x becomes 函数='O''x'.
        rs.Filter = "函数='" & Replace(lv.SelectedItems(0).Text, "'", "''") & "'"
        f1()
    End Sub

    Private Sub Lv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv2.Click
        rs.Filter = "函数='" & Replace(Lv2.SelectedItems(0).Text, "'", "''") & "'"
        f1()
    End Sub

    ''' <summary>
    ''' The combo index picks the column to search: 0 作用, 1 函数, 2 说明, 3 例程, 4 其它; any other index
    ''' leaves the previous filter in place. With the checkbox on, the text is wrapped in * so it
    ''' matches anywhere, e.g. Window becomes like '*Window*'; with it off the field must match the
    ''' whole pattern.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 找.Click
        状态栏提示.Text = "正在查找..."
        Dim 查找内容 As String = Replace(WindowsXP_文本框4.文本框内容, "'", "''")
        Select Case ComboBox1.SelectedIndex
            Case 0
                If WindowsXP_复选框1.状态 = True Then
                    rs.Filter = "作用 like '*" & 查找内容 & "*'"
                Else
                    rs.Filter = "作用 like '" & 查找内容 & "'"
                End If
            Case 1
                If WindowsXP_复选框1.状态 = True Then
                    rs.Filter = "函数 like '*" & 查找内容 & "*'"
                Else
                    rs.Filter = "函数 like '" & 查找内容 & "'"
                End If
            Case 2
                If WindowsXP_复选框1.状态 = True Then
                    rs.Filter = "说明 like '*" & 查找内容 & "*'"
                Else
                    rs.Filter = "说明 like '" & 查找内容 & "'"
                End If
            Case 3
                If WindowsXP_复选框1.状态 = True Then
                    rs.Filter = "例程 like '*" & 查找内容 & "*'"
                Else
                    rs.Filter = "例程 like '" & 查找内容 & "'"
                End If
            Case 4
                If WindowsXP_复选框1.状态 = True Then
                    rs.Filter = "其它 like '*" & 查找内容 & "*'"
                Else
                    rs.Filter = "其它 like '" & 查找内容 & "'"
                End If
        End Select
        ' If the filter matches nothing, MoveFirst raises an error that is skipped and EOF ends
        ' the loop at once, leaving Lv2 empty.
        On Error Resume Next
        Lv2.Items.Clear()
        rs.MoveFirst()
        ' Hiding the list while it fills avoids repainting it once per added row.
        Lv2.Visible = False
        While Not rs.EOF
            ' The visible list sorts each new item into place, so 作用 goes onto the item Add returns.
            Lv2.Items.Add(rs.Fields("函数").Value).SubItems.Add(rs.Fields("作用").Value)
            rs.MoveNext()
        End While
        Lv2.Visible = True
        状态栏提示.Text = "完成!"
    End Sub

    Private Sub 索引_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 索引.Click
        P1.Visible = True : P2.Visible = False : p3.Visible = False
    End Sub

    Private Sub 搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 搜索.Click
        P1.Visible = False : P2.Visible = True : p3.Visible = False

    End Sub

    Private Sub 目录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 目录.Click
        P1.Visible = False : P2.Visible = False : p3.Visible = True
    End Sub

    ''' <summary>
    ''' Category nodes also raise this event; their text matches no 函数 value, and any error from f1
    ''' on the empty result is skipped.
    ''' </summary>
    Private Sub p3_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles p3.AfterSelect
        On Error Resume Next
        rs.Filter = "函数 = '" & Replace(p3.SelectedNode.Text, "'", "''") & "'"
        f1()
    End Sub

    ''' <summary>
    ''' Eight fixed entries; pda3 is the shorter five-entry variant and both clear L1 first so
    ''' repeated calls do not pile up items.
    ''' </summary>
    Public Function pda5()
        L1.Items.Clear()
        L1.Items.Add("窗体")
        L1.Items.Add("控制")
        L1.Items.Add("网络")
        L1.Items.Add("图象")
        L1.Items.Add("文件")
        L1.Items.Add("Api函数")
        L1.Items.Add("多媒体编程")
        L1.Items.Add("数据库编程")
    End Function
    Public Function pda3()
        L1.Items.Clear()
        L1.Items.Add("窗体")
        L1.Items.Add("控制")
        L1.Items.Add("网络")
        L1.Items.Add("数据库")
        L1.Items.Add("Api函数")
    End Function
End Class
