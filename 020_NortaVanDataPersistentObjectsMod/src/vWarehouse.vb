Imports DevExpress.Xpo
Imports NortaVan.Core.General

''' <summary>
''' Stored in the Warehouses table. Collaborator is a plain reference without an Association, so
''' Collaborator gets no collection of its warehouses.
''' </summary>
<PersistentAttribute("Warehouses"),
 oTableCategorie(TableCategorie.Permanenties)>
Public Class Warehouse
    Inherits Auxiliary

    Private fCollaborator As Collaborator

    Public Property Collaborator As Collaborator
        Get
            Return fCollaborator
        End Get
        Set(Value As Collaborator)
            SetPropertyValue(NameOf(Collaborator), fCollaborator, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

<PersistentAttribute("WebAddresses"),
 oTableCategorie(TableCategorie.PersoneelsBeheer)>
Public Class WebAddress
    Inherits Auxiliary

    Private fPath As String
    Private fRunEvery As Integer

    ''' <summary>
    ''' Unlimited size, so long paths are not cut off by a column length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Path As String
        Get
            Return fPath
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Path), fPath, Value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Integer with no bound checked here; zero or negative values are stored
    ''' as given.
    ''' </summary>
    Public Property RunEvery As Integer
        Get
            Return fRunEvery
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(RunEvery), fRunEvery, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub

    ''' <summary>
    ''' Runs for new objects only, never on load.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
