Imports System.Reflection

' The forms and controls share one message loop, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Calls a protected On... method or a private handler, as its event would.</summary>
    Function Raise(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Dim t As Type = target.GetType()
        Do Until t.GetMethod(name, Hidden Or BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetMethod(name, Hidden Or BindingFlags.DeclaredOnly).Invoke(target, args)
    End Function

    ''' <summary>A Friend or Private member of a form or control, by name.</summary>
    Function Part(ByVal target As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = target.GetType().GetProperty(name, Hidden)
        If p IsNot Nothing Then Return p.GetValue(target, Nothing)
        Return target.GetType().GetField(name, Hidden).GetValue(target)
    End Function

    ''' <summary>Runs an action that may open modal windows, as a user would meet them: each one is
    ''' recorded (a message box by its text, another window by its title) and answered, by default
    ''' by closing it.</summary>
    Function Dismissing(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open.Modal AndAlso open.Visible Then
                                            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", Hidden)
                                            seen.Add(If(text Is Nothing, open.Text, CStr(text.GetValue(open))))
                                            If answer Is Nothing Or text IsNot Nothing Then open.Close() Else answer(open)
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Fills an image list with images told apart by their red value (index * 20), since
    ''' the shipped art is blank.</summary>
    Sub Mark(ByVal list As ImageList)
        Dim count As Integer = list.Images.Count
        list.Images.Clear()
        For i As Integer = 0 To count - 1
            Dim image As New Bitmap(list.ImageSize.Width, list.ImageSize.Height)
            Graphics.FromImage(image).Clear(Color.FromArgb(255, i * 20, 0, 0))
            list.Images.Add(image)
        Next
    End Sub

    ''' <summary>The X Render pictures that the display's clients hold, as xrestop counts them.</summary>
    Function XPictures() As Integer
        Dim info As New ProcessStartInfo("xrestop", "-b -m 1") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim count As Integer = 0
        For Each line As String In Process.Start(info).StandardOutput.ReadToEnd().Split(ChrW(10))
            If line.Trim().StartsWith("pictures") Then count += CInt(line.Split(":"c)(1))
        Next
        Return count
    End Function

    Function IndexOf(ByVal image As Image) As Integer
        Return CType(image, Bitmap).GetPixel(1, 1).R \ 20
    End Function
End Module
