' Persists an ATM as a Device subtype through XPO. Each property writes its backing field through
' SetPropertyValue, which records the change on the owning Session so that it is saved on commit.
' MapInheritance ParentTable tells XPO to keep these columns in the table of the Device hierarchy
' rather than in a table of their own. The two constructors differ only in which Session owns the
' object.
Imports DevExpress.Xpo

<Persistent("ATMs")>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class ATM
    Inherits Device

    Private fTwoWay As Boolean
    Private fGaaCash As String
    Private fGaaFixedCommision As String
    Private fGaaCommision As String
    Private fGaaMainAccount As String
    Private fFixedCommision As Boolean
    Private fDocForRetail As DocumentType

    Public Sub New()
        ' Binds to XPO's static default session; use the other overload when the ATM must join a
        ' specific session or unit of work.
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    <ColumnDefaultValue(False)>
    Public Property TwoWay As Boolean
        Get
            Return fTwoWay
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TwoWay", fTwoWay, value)
        End Set
    End Property

    Public Property GaaCash As String
        Get
            Return fGaaCash
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GaaCash", fGaaCash, value)
        End Set
    End Property

    Public Property GaaFixedCommision As String
        Get
            Return fGaaFixedCommision
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GaaFixedCommision", fGaaFixedCommision, value)
        End Set
    End Property

    Public Property GaaCommision As String
        Get
            Return fGaaCommision
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GaaCommision", fGaaCommision, value)
        End Set
    End Property

    Public Property GaaMainAccount As String
        Get
            Return fGaaMainAccount
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GaaMainAccount", fGaaMainAccount, value)
        End Set
    End Property

    ''' <summary>
    ''' The True default exists only on the database column, for example for rows already present
    ''' when the column is added. A new ATM built in code still has fFixedCommision False until it
    ''' is assigned.
    ''' </summary>
    <ColumnDefaultValue(True)>
    Public Property FixedCommision As Boolean
        Get
            Return fFixedCommision
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("FixedCommision", fFixedCommision, value)
        End Set
    End Property

    ''' <summary>
    ''' The column default is a fixed GUID literal. NoForeignKey drops the database constraint, so a
    ''' stored key need not match an existing DocumentType row.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey>
    Public Property DocForRetail As DocumentType
        Get
            Return fDocForRetail
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("DocForRetail", fDocForRetail, value)
        End Set
    End Property
End Class
