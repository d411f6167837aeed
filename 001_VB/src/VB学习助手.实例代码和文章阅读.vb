' Browses a recordset of examples and articles. Choosing a category in L1 filters rs and lists
' that category's distinct project names in L2, labelled 实例 or 文章 depending on whether ComboBox2
' is visible. Clicking a project either loads its titles into ComboBox2 or shows its content in
' l3. The shared list lin ties L2 to rs: L2 item n corresponds to lin(n), and both later handlers
' read lin by the selected index.
Partial Public Class VB学习助手
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles single quotes so values can be embedded in quoted filter literals.
    ''' </summary>
    Private Function FilterText(ByVal value As Object) As String
        Dim text As String = Convert.ToString(value)
        Return text.Replace("'", "''")
    End Function

    Private Sub L1_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
        On Error Resume Next
        L2.Items.Clear()
        rs.Filter = "类别='" & FilterText(L1.SelectedItem) & "'"
        Dim n1 As Integer = 0
        lin.Clear()
        While Not rs.EOF
            ' Linear scan for duplicates; a match jumps to label 1, skipping the add.
            For n1 = 0 To lin.Count - 1
                '类比填充
                If rs.Fields("工程名").Value = lin(n1) Then GoTo 1
            Next n1
            lin.Add(rs.Fields("工程名").Value)
1:
            rs.MoveNext()
        End While
        L2.Items.Clear()
        Dim n As Integer, k As String
        If ComboBox2.Visible = True Then
            k = "实例"
        Else
            k = "文章"
        End If
        For n = 0 To lin.Count - 1
            ' Pads the number to three digits: n=0 gives 001, n=9 gives 010, n=99 gives 100.
            If n < 9 Then
                L2.Items.Add(k & "00" & n + 1)
            ElseIf n < 99 Then
                L2.Items.Add(k & "0" & n + 1)
            Else
                L2.Items.Add(k & n + 1)
            End If
            L2.Items(n).SubItems.Add(lin(n))
        Next n
    End Sub

    Private Sub L2_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles L2.Click
        rs.Filter = "工程名='" & FilterText(lin(L2.SelectedItems.Item(0).Index)) & "'"
        If ComboBox2.Visible = True Then
            ComboBox2.Items.Clear()
            While Not rs.EOF
                ComboBox2.Items.Add(rs.Fields("标题").Value)
                rs.MoveNext()
            End While
            ComboBox2.SelectedIndex = 0
        Else
            l3.Text = rs.Fields("内容").Value
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        On Error Resume Next
        rs.Filter = "标题='" & FilterText(ComboBox2.Text) & "' and 工程名='" & FilterText(lin(L2.SelectedItems.Item(0).Index)) & "'"
        l3.Text = rs.Fields("内容").Value
    End Sub
End Class
