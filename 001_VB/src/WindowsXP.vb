''' <summary>
''' Switches a form between its saved bounds and a size covering the primary screen, and clips a
''' form to a rounded-rectangle window region using user32 and gdi32. The max toggle keeps earlier
''' bounds in private module fields.
''' </summary>
Module WindowsXP
    Public Declare Function SetWindowRgn Lib "user32" (ByVal hWnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Boolean) As Integer
    Public Declare Function CreateRoundRectRgn Lib "gdi32" (ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal X3 As Integer, ByVal Y3 As Integer) As Integer
    Public S As String
    Public con1 As New ADODB.Connection
    Public rs As New ADODB.Recordset

    ''' <summary>
    ''' Bounds saved by max before enlarging, written back on the next call.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Private w As Integer
    Private h As Integer
    ''' <summary>
    ''' True while max has the form enlarged, so it picks which branch max runs.
    ''' </summary>
    Public max1 As Boolean = False

    Public Sub max(ByVal f As Form, ByVal mx As PictureBox, ByVal im As ImageList)
        If max1 = True Then
            f.Left = x
            f.Top = y
            f.Width = w
            f.Height = h
            max1 = False
            mx.Image = im.Images(3)
        Else
            x = f.Left
            y = f.Top
            w = f.Width
            h = f.Height
            ' Negative offsets plus the extra 10 pixels of width push the form's edges past the
            ' screen.
            f.Top = -20
            f.Left = -5
            f.Width = Screen.PrimaryScreen.Bounds.Width + 10
            f.Height = Screen.PrimaryScreen.Bounds.Height
            max1 = True
            mx.Image = im.Images(6)
        End If
    End Sub

    Public Sub fo(ByVal f1 As Form, ByVal pr As PictureBox)
        Dim r As Integer, w As Integer, h As Integer
        w = f1.Width - 2
        h = f1.Height - 2
        ' The region's top is offset by the caption height, its right and bottom edges sit 2
        ' pixels inside the form, and its corners are rounded with 15-pixel ellipses.
        r = CreateRoundRectRgn(SystemInformation.FrameBorderSize.Width - 1, SystemInformation.CaptionHeight - SystemInformation.FrameBorderSize.Height + 7, w, h, 15, 15)
        SetWindowRgn(f1.Handle.ToInt32(), r, True)
    End Sub

End Module
