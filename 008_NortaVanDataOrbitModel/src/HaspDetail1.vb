' Maps rows of a table to an XPO persistent object holding program and application numbers,
' customer, hardware and session identifiers, computer name, login date and time, user and status.
' Each property stores into a private field through SetPropertyValue, so the owning session tracks
' changes and writes them on commit. The class holds no logic of its own.
Imports DevExpress.Xpo

''' <summary>
''' As an XPLiteObject it has no optimistic-lock or deferred-deletion column, so concurrent edits go
''' undetected and deletes remove the row.
''' </summary>
Public Class HaspDetail1
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for objects created in code, not for loaded rows. Fields start at 0, Nothing or
    ''' DateTime.MinValue.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fID As Integer
    ''' <summary>
    ''' Key(True) lets XPO generate ID when the object is first saved. A new object reads 0 until
    ''' that commit completes, so code must not use its ID before then.
    ''' </summary>
    <Key(True)>
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, value)
        End Set
    End Property

    Private fProgramNumber As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property ProgramNumber() As Integer
        Get
            Return fProgramNumber
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ProgramNumber", fProgramNumber, value)
        End Set
    End Property

    Private fApplicationID As Integer
    <ColumnDbDefaultValue("((0))")> _
    Public Property ApplicationID() As Integer
        Get
            Return fApplicationID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ApplicationID", fApplicationID, value)
        End Set
    End Property

    Private fCustomerID As Integer
    <ColumnDbDefaultValue("((0))")> _
    Public Property CustomerID() As Integer
        Get
            Return fCustomerID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("CustomerID", fCustomerID, value)
        End Set
    End Property

    Private fHardwareID As String
    ''' <summary>
    ''' HardwareID and SessionID are both 20-character text columns defaulting to a single space. A
    ''' longer value does not fit.
    ''' </summary>
    <Size(20), ColumnDbDefaultValue("(' ')")> _
    Public Property HardwareID() As String
        Get
            Return fHardwareID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("HardwareID", fHardwareID, value)
        End Set
    End Property

    Private fSessionID As String
    <Size(20), ColumnDbDefaultValue("(' ')")> _
    Public Property SessionID() As String
        Get
            Return fSessionID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SessionID", fSessionID, value)
        End Set
    End Property

    Private fComputerName As String
    <Size(50), ColumnDbDefaultValue("(' ')")> _
    Public Property ComputerName() As String
        Get
            Return fComputerName
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ComputerName", fComputerName, value)
        End Set
    End Property

    Private fLoginDate As DateTime
    ''' <summary>
    ''' LoginDate has no column default. The time of day is kept separately in LoginTime as
    ''' five-character text such as 14:05, and nothing here keeps the two in step.
    ''' </summary>
    Public Property LoginDate() As DateTime
        Get
            Return fLoginDate
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("LoginDate", fLoginDate, value)
        End Set
    End Property

    Private fLoginTime As String
    <Size(5), ColumnDbDefaultValue("(' ')")> _
    Public Property LoginTime() As String
        Get
            Return fLoginTime
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("LoginTime", fLoginTime, value)
        End Set
    End Property

    Private fUserID As Integer
    <ColumnDbDefaultValue("((0))")> _
    Public Property UserID() As Integer
        Get
            Return fUserID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("UserID", fUserID, value)
        End Set
    End Property

    Private fStatusID As Integer
    ''' <summary>
    ''' StatusID is an Integer defaulting to 0, and which values are valid is left to the reading
    ''' code.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property StatusID() As Integer
        Get
            Return fStatusID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("StatusID", fStatusID, value)
        End Set
    End Property


End Class
