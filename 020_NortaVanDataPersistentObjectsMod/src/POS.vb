' Records a point-of-sale terminal, with its acquirer, terminal ID, address and a demo-mode flag,
' persisted through XPO on top of the Auxiliary base. There is no Persistent attribute, so XPO
' names the table after the class. Only the session constructor exists, so a POS is always created
' inside an explicit Session or unit of work.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<oTableCategorie(TableCategorie.Financial)>
<oEntryMethod(EntryMethod.ByUI)>
Public Class POS
    Inherits Auxiliary

#Region "Declarations"

    Private fACQuirer As ACQuirer
    Private fTerminalID As String
    Private fAddress As String
    Private fDemoMode As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' A plain reference with no Association attribute, so no collection on ACQuirer is kept in
    ''' step with it.
    ''' </summary>
    Public Property ACQuirer As ACQuirer
        Get
            Return fACQuirer
        End Get
        Set(ByVal Value As ACQuirer)
            SetPropertyValue("ACQuirer", fACQuirer, Value)
        End Set
    End Property

    Public Property TerminalID As String
        Get
            Return fTerminalID
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TerminalID", fTerminalID, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.Address)> _
    Public Property Address As String
        Get
            Return fAddress
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Address", fAddress, Value)
        End Set
    End Property

    Public Property DemoMode As Boolean
        Get
            Return fDemoMode
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("DemoMode", fDemoMode, Value)
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub 'New

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub 'AfterConstruction

#End Region 'Constructor

End Class
