''' <summary>One register of a block.</summary>
Public Class Config
    Public Address As UShort
    Public InitValue As UShort
    Public IndataValue As UShort
    Public ModValue As UShort
End Class

''' <summary>A block of consecutive holding registers, its file name and its values.</summary>
Public Class BigConfig
    Public Name As String
    Public ConfigList As New List(Of Config)
    Public Sub New(ByVal InitValues() As UShort, ByVal StartAddr As Integer, ByVal Count As Integer, ByVal Name As String)
        Me.Name = Name
        For i As Integer = 0 To Count - 1
            Dim c As New Config With {.Address = CUShort(StartAddr + i)}
            If InitValues IsNot Nothing AndAlso i < InitValues.Length Then c.InitValue = InitValues(i)
            c.IndataValue = c.InitValue
            ConfigList.Add(c)
        Next
    End Sub
    Public Function ReadConfig() As Boolean
        Return False
    End Function
    Public Function ReadModValue() As Boolean
        Return False
    End Function
    Public Function WriteConfig(ByVal progressStart As Integer, ByVal progressStep As Integer) As Boolean
        Return False
    End Function
End Class
