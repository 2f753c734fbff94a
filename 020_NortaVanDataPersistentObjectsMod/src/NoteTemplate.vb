' Stores reusable note text in NoteTemplates: a NoteType that classifies the template, and
' Content. Size(-1) places Content in an unlimited-length column; XPO otherwise limits strings to
' 100 characters.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("NoteTemplates"), oTableCategorie(TableCategorie.NoteTemplates)>
Public Class NoteTemplate
    Inherits Auxiliary

    Private fType As NoteType
    Public Property Type As NoteType
        Get
            Return fType
        End Get
        Set
            SetPropertyValue(Of NoteType)(NameOf(Type), fType, Value)
        End Set
    End Property

    Private fContent As String
    <Size(-1)>
    Public Property Content As String
        Get
            Return fContent
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Content), fContent, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
