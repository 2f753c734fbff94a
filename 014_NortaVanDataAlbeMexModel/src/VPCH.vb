' Maps an XPO record with a Guid key, three indexed columns, and Short and Guid columns whose
' names and types match the keys of VPCT, VPCS and other records. None of these links is declared
' as an association, so XPO adds no foreign-key constraints and loads no related objects. Callers
' read the stored values and query the matching type themselves. Setters go through
' SetPropertyValue, which marks the object changed for its owning Session only when a value
' differs.
Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPCH
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPCH_ID As Guid
    ''' <summary>
    ''' Key(True) is used here with no ColumnDbDefaultValue. The key therefore comes from XPO's
    ''' auto-generation or from the caller, and rows inserted by other tools must supply their own
    ''' value.
    ''' </summary>
    <Key(True)> _
    Public Property VPCH_ID As Guid
        Get
            Return fVPCH_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VPCH_ID", fVPCH_ID, value)
        End Set
    End Property

    Private fVPCT_ID As Short
    ''' <summary>
    ''' Has the same type and name as VPCT's Short key but is stored as a plain column. A new object
    ''' holds 0 until it is set, and nothing checks that a VPCT row with this key exists.
    ''' </summary>
    Public Property VPCT_ID As Short
        Get
            Return fVPCT_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPCT_ID", fVPCT_ID, value)
        End Set
    End Property

    Private fVPIN_ID As Guid
    Public Property VPIN_ID As Guid
        Get
            Return fVPIN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VPIN_ID", fVPIN_ID, value)
        End Set
    End Property

    Private fVPCH_NUMBER As String
    ''' <summary>
    ''' The index is non-unique, so duplicate numbers are accepted. Size(50) sets the column width.
    ''' </summary>
    <Indexed(Name:="IX_VPCH_NUMBER"), Size(50)> _
    Public Property VPCH_NUMBER As String
        Get
            Return fVPCH_NUMBER
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCH_NUMBER", fVPCH_NUMBER, value)
        End Set
    End Property

    Private fVPCH_DATE As Date
    ''' <summary>
    ''' The index on this column is non-unique. Date carries both date and time, so selecting one
    ''' calendar day needs a range from midnight to the next midnight, not an equality test.
    ''' </summary>
    <Indexed(Name:="IX_VPCH")> _
    Public Property VPCH_DATE As Date
        Get
            Return fVPCH_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VPCH_DATE", fVPCH_DATE, value)
        End Set
    End Property

    Private fCNT_ID As Guid
    ''' <summary>
    ''' A non-unique index on a plain Guid column. New objects hold Guid.Empty until the value is
    ''' assigned.
    ''' </summary>
    <Indexed(Name:="IX_VPCH_CNT_ID")> _
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Private fVPCS_ID As Short
    ''' <summary>
    ''' Matches VPCS's Short key by type and name but, like VPCT_ID, is not enforced against that
    ''' table.
    ''' </summary>
    Public Property VPCS_ID As Short
        Get
            Return fVPCS_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPCS_ID", fVPCS_ID, value)
        End Set
    End Property

    Private fVPCH_CallID As String
    ''' <summary>
    ''' Unlimited maps to the provider's large text type, so the value is not cut to a fixed width.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPCH_CallID As String
        Get
            Return fVPCH_CallID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCH_CallID", fVPCH_CallID, value)
        End Set
    End Property

    Private fVPCH_RingTime As Date
    ''' <summary>
    ''' RingTime and TalkTime are non-nullable Date values, not TimeSpan, so a new object holds
    ''' Date.MinValue in both until they are assigned.
    ''' </summary>
    Public Property VPCH_RingTime As Date
        Get
            Return fVPCH_RingTime
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VPCH_RingTime", fVPCH_RingTime, value)
        End Set
    End Property

    Private fVPCH_TalkTime As Date
    Public Property VPCH_TalkTime As Date
        Get
            Return fVPCH_TalkTime
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VPCH_TalkTime", fVPCH_TalkTime, value)
        End Set
    End Property

    Private fVPCH_Terminator As Integer
    ''' <summary>
    ''' A plain Integer with no range check; a new object holds 0.
    ''' </summary>
    Public Property VPCH_Terminator As Integer
        Get
            Return fVPCH_Terminator
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VPCH_Terminator", fVPCH_Terminator, value)
        End Set
    End Property

End Class
