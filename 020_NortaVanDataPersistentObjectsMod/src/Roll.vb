' Keeps a range of numbers for a fiscal year, tied to a collaborator, truck, warehouse and branch,
' in the Rolls table. Starts and Ends bound the range, and AllowedCategories stores category types
' as text. ColumnDefaultValue sets only database column defaults, so a Roll made in code starts
' with Year 0, Starts 0 and Ends 0 until they are set.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Rolls")>
<oTableCategorie(TableCategorie.Sales)>
Public Class Roll
    Inherits Auxiliary


#Region "Declarations"

    Private fYear As Int16
    Private fCollaborator As Collaborator
    Private fStarts As Int64
    Private fEnds As Int64
    Private fRemarks As String
    Private fTruck As Truck
    Private fWarehouse As Warehouse
    Private fAllowedCategories As String
    Private fKeeping As Boolean
    Private fBranch As Branch

#End Region 'Declarations

#Region "Properties"

    ''' <summary>
    ''' A new Roll made in code has Year 0, not 2000, because this default goes only to the database
    ''' column.
    ''' </summary>
    <ColumnDefaultValue(2000)>
    <oColumnRole(FieldRole.FiscalYear)>
    Public Property Year As Int16
        Get
            Return fYear
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("Year", fYear, Value)
        End Set
    End Property

    Public Property Collaborator As Collaborator
        Get
            Return fCollaborator
        End Get
        Set(ByVal Value As Collaborator)
            SetPropertyValue("Collaborator", fCollaborator, Value)
        End Set
    End Property

    ''' <summary>
    ''' With both column defaults the range runs from 1 to 99999, which is 99999 - 1 + 1 = 99999
    ''' numbers. Int64 allows ranges far larger than that.
    ''' </summary>
    <ColumnDefaultValue(1)> _
    Public Property Starts() As Int64
        Get
            Return fStarts
        End Get
        Set(ByVal Value As Int64)
            SetPropertyValue("Starts", fStarts, Value)
        End Set
    End Property

    <ColumnDefaultValue(99999)> _
    Public Property Ends() As Int64
        Get
            Return fEnds
        End Get
        Set(ByVal Value As Int64)
            SetPropertyValue("Ends", fEnds, Value)
        End Set
    End Property

    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property Remarks() As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

    ''' <summary>
    ''' There is no foreign key, so the database does not check that the named truck exists.
    ''' </summary>
    <NoForeignKey()>
    Public Property Truck() As Truck
        Get
            Return fTruck
        End Get
        Set(ByVal Value As Truck)
            SetPropertyValue("Truck", fTruck, Value)
        End Set
    End Property

    ''' <summary>
    ''' NoForeignKey stops the database from checking this key against the warehouse table, so the
    ''' column default stored for older rows is never rejected by a constraint.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey()>
    Public Property Warehouse() As Warehouse
        Get
            Return fWarehouse
        End Get
        Set(ByVal Value As Warehouse)
            SetPropertyValue("Warehouse", fWarehouse, Value)
        End Set
    End Property

    ''' <summary>
    ''' The role ties this text to the CategoryTypes enum. There is no SizeAttribute, so XPO gives
    ''' the column its default string length.
    ''' </summary>
    <oColumnRole(FieldRole.MemoAux, GetType(CategoryTypes), Nothing, Nothing, Nothing, False, True)>
    Public Property AllowedCategories As String
        Get
            Return fAllowedCategories
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("AllowedCategories", fAllowedCategories, Value)
        End Set
    End Property

    <ColumnDefaultValue(False)>
    Public Property Keeping As Boolean
        Get
            Return fKeeping
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Keeping", fKeeping, Value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey()>
    Public Property Branch As Branch
        Get
            Return fBranch
        End Get
        Set(ByVal Value As Branch)
            SetPropertyValue("Branch", fBranch, Value)
        End Set
    End Property

    ' A closed roll gives no more free label numbers (dbHelper.Tools.FreeNums).
    Private fIsClosed As Boolean
    Public Property IsClosed As Boolean
        Get
            Return fIsClosed
        End Get
        Set(value As Boolean)
            SetPropertyValue("IsClosed", fIsClosed, value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub 'New

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class
