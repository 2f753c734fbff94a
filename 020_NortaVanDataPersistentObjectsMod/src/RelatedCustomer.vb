' Links one customer (Customer) under another (Parent), with remarks and flags for search and
' merge, in the RelatedCustomers table. Parent belongs to the RelatedCustomers association, so the
' parent's collection follows it. Neither reference has a foreign key, so the database does not
' check that either customer exists.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("RelatedCustomers")>
Public Class RelatedCustomer
    Inherits GuidBase

#Region "Declarations"

    Private fParent As Customer
    Private fCustomer As Customer
    Private fRemarks As String
    Private fAllowSearch As Boolean
    Private fAllowMerge As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' The index on Parent is not unique, so one parent may have many related customers.
    ''' </summary>
    <Association("RelatedCustomers")> _
    <oColumnRole(FieldRole.Customer)> _
    <NoForeignKey()> _
    <Indexed(Name:="idx_rc_parent")> _
    Public Property Parent() As Customer
        Get
            Return fParent
        End Get

        Set
            SetPropertyValue("Parent", fParent, Value)
        End Set
    End Property

    ''' <summary>
    ''' The unique index lets each customer appear in at most one row as Customer, so a customer can
    ''' be attached under only one parent. Saving a second row with the same Customer is rejected by
    ''' the database at commit.
    ''' </summary>
    <NoForeignKey()> _
    <Indexed(Name:="idx_rc_customer", Unique:=True)> _
    Public Property Customer() As Customer
        Get
            Return fCustomer
        End Get

        Set
            SetPropertyValue("Customer", fCustomer, Value)
        End Set
    End Property

    <SizeAttribute(SizeAttribute.Unlimited)> _
    <oColumnRole(FieldRole.NonEditableMemo)> _
    Public Property Remarks() As String
        Get
            Return fRemarks
        End Get

        Set
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

    Public Property AllowSearch() As Boolean
        Get
            Return fAllowSearch
        End Get

        Set
            SetPropertyValue("AllowSearch", fAllowSearch, Value)
        End Set
    End Property

    Public Property AllowMerge() As Boolean
        Get
            Return fAllowMerge
        End Get

        Set
            SetPropertyValue("AllowMerge", fAllowMerge, Value)
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal Session As Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region

End Class
