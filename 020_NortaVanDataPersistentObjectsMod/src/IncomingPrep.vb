Imports DevExpress.Xpo

''' <summary>
''' Just an Incoming with a Post processing code (prepID) for 
''' grouping incomings together
''' </summary>
Public Class IncomingPrep
    Inherits Incoming

    ''' <summary>
    ''' There is no Persistent attribute, so the table name comes from the class name. These three
    ''' references lack NoForeignKey, so the database gets foreign key constraints for them, unlike
    ''' in Price.
    ''' </summary>
    Private fCategorie As Categorie
    Private fSize As Size
    Private fService As Service

    ''' <summary>
    ''' Sorting Object
    ''' </summary>
    Public Property Categorie As Categorie
        Get
            Return fCategorie
        End Get
        Set(value As Categorie)
            SetPropertyValue(Of Categorie)("Categorie", fCategorie, value)
        End Set
    End Property
    ''' <summary>
    ''' Sorting Object
    ''' </summary>
    Public Property Size As Size
        Get
            Return fSize
        End Get
        Set(value As Size)
            SetPropertyValue(Of Size)("Size", fSize, value)
        End Set
    End Property
    ''' <summary>
    ''' Sorting Object
    ''' </summary> 
    Public Property Service As Service
        Get
            Return fService
        End Get
        Set(value As Service)
            SetPropertyValue(Of Service)("Service", fService, value)
        End Set
    End Property
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
