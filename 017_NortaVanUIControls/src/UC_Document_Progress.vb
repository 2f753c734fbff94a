''' <summary>
''' Declares a class that has no members and adds no behavior of its own.
''' </summary>
Public Class uc_document_progress

End Class
