' Stand-in for ADO (ADODB) over the Jet OLE DB provider, which is COM and cannot run here.
' Connection reads the file named by Data Source= as a DataSet XML file (one element per row,
' named after its table, with one child element per column); Recordset serves the
' "select * from TABLE" the program sends through System.Data, with only the members it calls.
Imports System.Data

Public Class Connection
    Public ConnectionString As String
    Public CommandTimeout As Integer
    Friend Data As DataSet

    Public Sub Open()
        Dim source As String = Mid(ConnectionString, InStr(ConnectionString, "Data Source=") + Len("Data Source="))
        Data = New DataSet
        Data.ReadXml(Split(source, ";")(0))
    End Sub

    Public Sub Close()
        Data = Nothing
    End Sub
End Class

Public Class Recordset
    Private view As DataView
    Private position As Integer

    Public Sub Open(ByVal source As String, ByVal connection As Connection, ByVal cursorType As Integer, ByVal lockType As Integer)
        Dim words As String() = Split(Trim(source))
        view = New DataView(connection.Data.Tables(words(words.Length - 1)))
        position = 0
    End Sub

    ''' <summary>1 while open, 0 when closed, as adStateOpen and adStateClosed.</summary>
    Public ReadOnly Property State() As Integer
        Get
            If view Is Nothing Then Return 0
            Return 1
        End Get
    End Property

    Public Sub Close()
        view = Nothing
    End Sub

    ''' <summary>ADO criteria (col='v', and, like with * wildcards) are DataView.RowFilter syntax
    ''' too. Setting it makes the first matching row current; with no match EOF is True.</summary>
    Public Property Filter() As String
        Get
            Return view.RowFilter
        End Get
        Set(ByVal Value As String)
            view.RowFilter = Value
            position = 0
        End Set
    End Property

    Public ReadOnly Property EOF() As Boolean
        Get
            Return position >= view.Count
        End Get
    End Property

    Public Sub MoveFirst()
        If view.Count = 0 Then Throw New InvalidOperationException("BOF 或 EOF 中有一个是真。")
        position = 0
    End Sub

    Public Sub MoveNext()
        position += 1
    End Sub

    ''' <summary>A column by name, or by position in table order, of the current row.</summary>
    Public ReadOnly Property Fields(ByVal index As Object) As Field
        Get
            If EOF Then Throw New InvalidOperationException("BOF 或 EOF 中有一个是真。")
            Dim row As DataRow = view(position).Row
            If TypeOf index Is String Then Return New Field(row(CStr(index)))
            Return New Field(row(CInt(index)))
        End Get
    End Property
End Class

Public Class Field
    Public ReadOnly Value As Object

    Friend Sub New(ByVal value As Object)
        Me.Value = value
    End Sub
End Class
