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

    Function IndexOf(ByVal image As Image) As Integer
        Return CType(image, Bitmap).GetPixel(1, 1).R \ 20
    End Function
End Module
