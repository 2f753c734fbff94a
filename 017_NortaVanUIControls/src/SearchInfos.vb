' Holds one customer found by a search: the customer's Guid and counter, active flag, name,
' region, address, phones, coordinates and a short date value, plus which search category produced
' the match. The constructor fills every field at once. Most properties then only read those
' fields back. Caption turns the match category into a numbered Greek label. Two extra phones and
' the message and call flags stay writable after construction.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects

Public Class SearchInfos

    ''' <summary>
    ''' Each argument is copied into its field without any checking or trimming. Tag is an Integer
    ''' converted to Model.FoundAs on assignment, so a number that matches no named member is still
    ''' stored and falls into Caption's last case. When FoundDate is omitted, OrderDate later reads
    ''' 0.
    ''' </summary>
    Public Sub New(ByVal Tag As Integer, ByVal OID As Guid,
                   ByVal Counter As Integer,
                   ByVal FullName As String, ByVal Region As String, ByVal Address As String, ByVal AreaCode As String,
                   ByVal HomePhone As String, ByVal WorkPhone As String, ByVal MobilePhone As String, ByVal OtherPhone As String,
                   ByVal xtraPhone1 As String, ByVal xtraPhone2 As String, ByVal AllowMessages As Boolean, ByVal AllowCalls As Boolean,
                   ByVal Lat As String, ByVal Lon As String,
                   ByVal Active As Boolean,
                   Optional ByVal FoundDate As Short = 0)
        _FoundAs = Tag
        _Customer = OID
        _Active = Active
        _Counter = Counter
        _FullName = FullName
        _Region = Region
        _Address = Address
        _AreaCode = AreaCode
        _HomePhone = HomePhone
        _WorkPhone = WorkPhone
        _MobilePhone = MobilePhone
        _OtherPhone = OtherPhone
        _xtraPhone1 = xtraPhone1
        _xtraPhone2 = xtraPhone2
        _allowMessages = AllowMessages
        _allowCalls = AllowCalls
        _Lat = Lat
        _Lon = Lon
        _Date = FoundDate
    End Sub

#Region "private variables & properties"
    ''' <summary>
    ''' The search category that matched this customer, read through FoundedAs and used by Caption
    ''' to pick the label.
    ''' </summary>
    Private _FoundAs As Model.FoundAs

    Private _Customer As Guid
    Private _Counter As Integer

    Private _Active As Boolean


    Private _FullName As String
    Private _Region As String
    Private _Address As String
    Private _AreaCode As String

    Private _HomePhone As String
    Private _WorkPhone As String
    Private _MobilePhone As String
    Private _OtherPhone As String

    Private _xtraPhone1 As String
    Private _xtraPhone2 As String

    Private _allowMessages As Boolean
    Private _allowCalls As Boolean

    ''' <summary>
    ''' Latitude and longitude are kept as text exactly as passed in, and nothing in this class
    ''' parses or validates them.
    ''' </summary>
    Private _Lat As String
    Private _Lon As String

    ''' <summary>
    ''' Exposed as OrderDate. It defaults to 0 when the constructor's optional argument is not
    ''' supplied.
    ''' </summary>
    Private _Date As Short

#End Region

#Region " public properties "

    Public ReadOnly Property FoundedAs As Model.FoundAs
        Get
            Return _FoundAs
        End Get
    End Property

    Public ReadOnly Property Customer As Guid
        Get
            Return _Customer
        End Get
    End Property

    Public ReadOnly Property Active As Boolean
        Get
            Return _Active
        End Get
    End Property

    Public ReadOnly Property OrderDate As Short
        Get
            Return _Date
        End Get
    End Property


    ''' <summary>
    ''' The numeric prefix runs from 1 to 6 in the same order as the cases, so sorting captions as
    ''' text keeps that order. For example, Receipt yields "4. Δελτίο παραλαβής" (receipt note). Any
    ''' value other than the five named members, including an out-of-range Tag, yields the "6. "
    ''' label for other details.
    ''' </summary>
    Public ReadOnly Property Caption As String
        Get
            Select Case FoundedAs
                Case Model.FoundAs.Code
                    Return "1. " & "Κωδικός πελάτη"

                Case Model.FoundAs.Customer
                    Return "2. " & "Στοιχεία πελάτη"

                Case Model.FoundAs.Carpet
                    Return "3. " & "Κωδικός είδους"

                Case Model.FoundAs.Receipt
                    Return "4. " & "Δελτίο παραλαβής"

                Case Model.FoundAs.Delivery
                    Return "5. " & "Δελτίο παράδοσης"

                Case Else
                    Return "6. " & "Λοιπά στοιχεία"
            End Select
        End Get
    End Property

    Public ReadOnly Property FullName As String
        Get
            Return _FullName
        End Get
    End Property

    Public ReadOnly Property Region As String
        Get
            Return _Region
        End Get
    End Property

    Public ReadOnly Property Address As String
        Get
            Return _Address
        End Get
    End Property

    Public ReadOnly Property AreaCode As String
        Get
            Return _AreaCode
        End Get
    End Property


    Public ReadOnly Property HomePhone As String
        Get
            Return _HomePhone
        End Get
    End Property

    Public ReadOnly Property WorkPhone As String
        Get
            Return _WorkPhone
        End Get
    End Property

    Public ReadOnly Property MobilePhone As String
        Get
            Return _MobilePhone
        End Get
    End Property

    Public ReadOnly Property OtherPhone As String
        Get
            Return _OtherPhone
        End Get
    End Property

    Public ReadOnly Property Lat As String
        Get
            Return _Lat
        End Get
    End Property

    Public ReadOnly Property Lon As String
        Get
            Return _Lon
        End Get
    End Property

    Public ReadOnly Property Counter As Integer
        Get
            Return _Counter
        End Get
    End Property

    ''' <summary>
    ''' Only XtraPhone1, XtraPhone2, AllowMessages and AllowCalls have setters. Every other value is
    ''' fixed once the constructor runs.
    ''' </summary>
    Public Property XtraPhone1 As String
        Get
            Return _xtraPhone1
        End Get
        Set(ByVal value As String)
            _xtraPhone1 = value
        End Set
    End Property

    Public Property XtraPhone2 As String
        Get
            Return _xtraPhone2
        End Get
        Set(ByVal value As String)
            _xtraPhone2 = value
        End Set
    End Property

    ''' <summary>
    ''' A stored flag that the setter accepts as given. Nothing in this class acts on it or checks
    ''' it against the phone fields.
    ''' </summary>
    Public Property AllowMessages As Boolean
        Get
            Return _allowMessages
        End Get
        Set(ByVal value As Boolean)
            _allowMessages = value
        End Set
    End Property

    Public Property AllowCalls As Boolean
        Get
            Return _allowCalls
        End Get
        Set(ByVal value As Boolean)
            _allowCalls = value
        End Set
    End Property

#End Region

End Class
