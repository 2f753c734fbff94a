' Persists one SMS log row per object through XPO. The row holds several integer id columns, three
' date-and-time pairs, a cost, text columns for origin, recipient, phone and message, and
' SMsg_UUID. Each setter passes through SetPropertyValue, so the owning Session notices the change
' and saves it on commit. Each date is stored as a Date beside a separate five-character time
' string. The integer ids are plain columns rather than XPO associations, so any related rows must
' be looked up by the caller with their own criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class SMSLogSQL
    Inherits XPLiteObject

    Dim fSID As Integer
    ''' <summary>
    ''' With Key(True) the database assigns this id on insert; before the first commit every new
    ''' object reports 0.
    ''' </summary>
    <Key(True)>
    Public Property SID As Integer
        Get
            Return fSID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SID), fSID, value)
        End Set
    End Property


    Dim fSMessageID As Integer
    ''' <summary>
    ''' The zero default exists only in the database schema, and XPO treats this value as a bare
    ''' number, so nothing checks that a matching row exists.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SMessageID As Integer
        Get
            Return fSMessageID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SMessageID), fSMessageID, value)
        End Set
    End Property


    ''' <summary>
    ''' SStatusID follows the same pattern: a plain integer whose meaning lives outside this class,
    ''' defaulting to zero in the column.
    ''' </summary>
    Dim fSStatusID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property SStatusID As Integer
        Get
            Return fSStatusID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SStatusID), fSStatusID, value)
        End Set
    End Property


    Dim fSSendDate As Date
    ''' <summary>
    ''' Date properties carry no default attribute, so an unset field holds Date.MinValue in memory
    ''' rather than a real send date.
    ''' </summary>
    Public Property SSendDate As Date
        Get
            Return fSSendDate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(SSendDate), fSSendDate, value)
        End Set
    End Property


    Dim fSSendTime As String
    ''' <summary>
    ''' Size(5) keeps the time apart from the date; a value such as "09:45" uses all five
    ''' characters, and anything longer does not fit the column.
    ''' </summary>
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SSendTime As String
        Get
            Return fSSendTime
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SSendTime), fSSendTime, value)
        End Set
    End Property


    Dim fSFlagID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property SFlagID As Integer
        Get
            Return fSFlagID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SFlagID), fSFlagID, value)
        End Set
    End Property


    Dim fSLUpdDate As Date
    ''' <summary>
    ''' SLUpdDate and SLUpdTime form a second date-and-time pair; neither is stamped automatically,
    ''' so code that changes the row must set both itself.
    ''' </summary>
    Public Property SLUpdDate As Date
        Get
            Return fSLUpdDate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(SLUpdDate), fSLUpdDate, value)
        End Set
    End Property


    Dim fSLUpdTime As String
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SLUpdTime As String
        Get
            Return fSLUpdTime
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SLUpdTime), fSLUpdTime, value)
        End Set
    End Property


    Dim fSDelivDate As Date
    ''' <summary>
    ''' SDelivDate and SDelivTime are a third pair, filled independently of the send pair, so they
    ''' may stay at their defaults.
    ''' </summary>
    Public Property SDelivDate As Date
        Get
            Return fSDelivDate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(SDelivDate), fSDelivDate, value)
        End Set
    End Property


    Dim fSDelivTime As String
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SDelivTime As String
        Get
            Return fSDelivTime
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SDelivTime), fSDelivTime, value)
        End Set
    End Property


    Dim fSCost As Decimal
    ''' <summary>
    ''' SCost is a Decimal, which keeps amounts exact rather than subject to binary floating-point
    ''' rounding.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SCost As Decimal
        Get
            Return fSCost
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SCost), fSCost, value)
        End Set
    End Property


    Dim fSOrigin As String
    <Size(15)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SOrigin As String
        Get
            Return fSOrigin
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SOrigin), fSOrigin, value)
        End Set
    End Property


    Dim fSRecipient As String
    ''' <summary>
    ''' The recipient text is capped at 50 characters and the phone at 25; keeping the phone as a
    ''' string preserves leading zeros and a "+" prefix.
    ''' </summary>
    <Size(50)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SRecipient As String
        Get
            Return fSRecipient
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SRecipient), fSRecipient, value)
        End Set
    End Property


    Dim fSPhone As String
    <Size(25)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SPhone As String
        Get
            Return fSPhone
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SPhone), fSPhone, value)
        End Set
    End Property


    Dim fSMessage As String
    ''' <summary>
    ''' SizeAttribute.Unlimited removes the length cap, so XPO maps the message to the provider's
    ''' large text type.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SMessage As String
        Get
            Return fSMessage
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SMessage), fSMessage, value)
        End Set
    End Property


    Dim fSUserID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property SUserID As Integer
        Get
            Return fSUserID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SUserID), fSUserID, value)
        End Set
    End Property


    Dim fSLinkID As Integer
    ''' <summary>
    ''' SLinkID and SLinkRecID are two independent integers defaulting to zero; whatever they point
    ''' to is resolved outside this class.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SLinkID As Integer
        Get
            Return fSLinkID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SLinkID), fSLinkID, value)
        End Set
    End Property


    Dim fSLinkRecID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property SLinkRecID As Integer
        Get
            Return fSLinkRecID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SLinkRecID), fSLinkRecID, value)
        End Set
    End Property


    Dim fSMsg_UUID As String
    ''' <summary>
    ''' SMsg_UUID is kept as text up to 50 characters rather than as a Guid column, so XPO does not
    ''' validate its format.
    ''' </summary>
    <Size(50)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SMsg_UUID As String
        Get
            Return fSMsg_UUID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SMsg_UUID), fSMsg_UUID, value)
        End Set
    End Property


    ''' <summary>
    ''' Every instance must be bound to a Session that tracks it. Loaded rows also come through
    ''' here, which is why set-up for new rows belongs in AfterConstruction instead.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for rows read from
    ''' storage; here it adds nothing beyond the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
