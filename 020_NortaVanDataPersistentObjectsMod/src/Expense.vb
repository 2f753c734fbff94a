' Maps an expense entry to the Expenses table, with a date, supplier text, a category, an amount
' and remarks. Each property stores through SetPropertyValue so XPO tracks changes. An expense can
' be created in a given session or, through the parameterless constructor, in XPO's default
' session.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

'Expenses
<Persistent("Expenses"), oTableCategorie(TableCategorie.Transactional, True, False)>
Public Class Expense
    Inherits GuidBase
#Region "Declarations"
    Private fPUBLISHED As DateTime
    Private fSupplier As String
    Private fCategory As ExpenseCategory
    Private fAmount As Decimal
    Private fRemarks As String
#End Region
#Region "Properties"
    Public Property PUBLISHED As DateTime
        Get
            Return fPUBLISHED
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("PUBLISHED", fPUBLISHED, value)
        End Set
    End Property

    Public Property Supplier As String
        Get
            Return fSupplier
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Supplier", fSupplier, value)
        End Set
    End Property

    Public Property Category As ExpenseCategory
        Get
            Return fCategory
        End Get
        Set(ByVal value As ExpenseCategory)
            SetPropertyValue(Of ExpenseCategory)("Category", fCategory, value)
        End Set
    End Property

    ''' <summary>
    ''' Amount gets a column default of 0, so rows inserted without a value for it read back as zero
    ''' instead of null.
    ''' </summary>
    <oTriggerEvents(FireEvent.Before_Insert, FireEvent.After_Insert, FireEvent.After_Update, FireEvent.Before_Update), ColumnDefaultValue(0), oColumnRole(FieldRole.Summary)> _
    Public Property Amount As Decimal
        Get
            Return fAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Amount", fAmount, value)
        End Set
    End Property

    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"
    ''' <summary>
    ''' Objects built with this constructor belong to Session.DefaultSession. They cannot be linked
    ''' to objects from another session or unit of work, because XPO rejects references across
    ''' sessions.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
