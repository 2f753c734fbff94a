' Stores free-text notes in the Notes table, each tied to a customer and tagged with a NoteType,
' with GuidBase supplying the key.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Notes")> Public Class Note
    Inherits BaseObjects.Model.GuidBase

    Private fType As NoteType
    Private fCustomer As Customer
    Private fContent As String

    ''' <summary>
    ''' This Is an Global Code for Notes 
    ''' </summary>    
    Public Property Type As NoteType
        Get
            Return fType
        End Get
        Set(value As NoteType)
            SetPropertyValue(Of NoteType)("Type", fType, value)
        End Set
    End Property

    ''' <summary>
    ''' idx_Customer speeds loading all notes of one customer. This reference has no NoForeignKey,
    ''' so XPO's default foreign key keeps a note from pointing at a missing customer.
    ''' </summary>
    <Indexed(Name:="idx_Customer")> <oColumnRole(FieldRole.pCustomer)> Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)("Customer", fCustomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes Content unlimited in length.
    ''' </summary>
    <oColumnRole(FieldRole.vAddress), Size(-1)> Public Property Content As String
        Get
            Return fContent
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Content", fContent, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
