''' <summary>
''' Holds one document type's Code and Description; Documents never sets Title.
''' </summary>
Public Class Document
    Public Title As String
    Public Code As String
    Public Description As String


End Class
