' Reads carpet and customer summary rows from the database function dbo.CarpetsCalcs and declares
' the XPO persistent classes for inter-transfer details, pivot layouts, user layouts and user
' reports. GetXtraInfosAsync builds a comma-separated criteria string, embeds it as one quoted
' argument in a SELECT, runs it on the shared Session and maps each returned row to an xtraInfo by
' column position. DemoHelper keeps a session, two flags and a list of demo rows that pair a type
' with its labels. LatLon and LocationStruct format a coordinate pair as text.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
Namespace Global.NortaVan.Data.PersistentObjects
    Partial Public Class dbHelper

        ''' <summary>
        ''' Customer is 1 and Carpet takes the next implicit value, 2. All is 0, which is also the
        ''' type sent when the key is Guid.Empty.
        ''' </summary>
        Public Enum xtraInfosType As Short
            All = 0
            Customer = 1
            Carpet
        End Enum


        ''' <summary>
        ''' Returns one xtraInfo per row of the function's first result set. The criteria string has
        ''' the form "type,key,year,byYear". For example, Customer with key "K1" and Values True
        ''' gives "1,K1,&lt;Year&gt;,1".
        ''' </summary>
        Public Shared Async Function GetXtraInfosAsync(Type As xtraInfosType, Key As String, Year As Short, Values As Boolean, cancellationToken As System.Threading.CancellationToken) As Task(Of List(Of xtraInfo))
            Dim _q As String

            ' Sends the Values flag to the database as 1 or 0.
            Dim ByYear As Short = IIf(Values = True, 1, 0)

            Dim sCriteria As String = Nothing
            ' A key matching the text of Guid.Empty selects the unfiltered form: type 0 and an
            ' empty key, which keeps only the year and flag.
            If Equals(Key, System.Guid.Empty.ToString) Then
                sCriteria = _
                    String.Format("{0},{1},{2},{3}", 0, "", Year, ByYear)
            Else
                sCriteria = String.Format("{0},{1},{2},{3}", CShort(Type), Key, Year, ByYear)
            End If

            ' Doubling single quotes keeps a quote inside Key from ending the SQL string literal
            ' that wraps the criteria.
            _q = String.Format("Select * from dbo.CarpetsCalcs('{0}') ", sCriteria.Replace("'", "''"))
            Dim _result As DevExpress.Xpo.DB.SelectedData
            Try
                _result = Await Session.ExecuteQueryAsync(_q, cancellationToken)

                ' Columns are read by ordinal, so this mapping depends on the function's column
                ' order. Ordinal 1 goes to the constructor, and ordinals such as 10, 23 and 25 to
                ' 32 are skipped. Ordinal 35 is cast to DateTime and only its month is kept, so
                ' that column must hold a date.
                Return _result.ResultSet(0).Rows.Select(
                 Function(x) New xtraInfo(x.Values(1)) With _
                {.Customer = x.Values(0),
                 .State = x.Values(2),
                 .Length = x.Values(3),
                 .Width = x.Values(4),
                 .Category = x.Values(5),
                 .Shelf = x.Values(6),
                 .Keeping = x.Values(7),
                 .Repairing = x.Values(8),
                 .InDate = x.Values(9),
                .InNumber = x.Values(11),
                .OutDate = x.Values(12),
                 .OutNumber = x.Values(13),
                .MainService = x.Values(14),
                .MainUnit = x.Values(15),
                .Quantity = x.Values(16),
                .Price = x.Values(17),
                .Repairs = x.Values(18),
                .CleaningValue = x.Values(19),
                .KeepingValue = x.Values(20),
                .RepairingValue = x.Values(21),
                .Receipt = x.Values(22),
                .Advance = x.Values(24),
                .CustomerName = x.Values(33),
                .CategoryType = x.Values(34),
                .MonthOfDelivery = CType(x.Values(35), DateTime).Month,
                .Deadline = x.Values(36),
                .Pieces = x.Values(41),
                 .Packed = x.Values(43),
               .Placed = x.Values(44),
                .Rem1 = x.Values(45),
                .Rem2 = x.Values(46),
                     .Branch = x.Values(48)}).ToList
            Catch ex As Exception
                Throw ex
            End Try
        End Function
    End Class
    ''' <summary>
    ''' Holds the session and the Basic and DemoData flags from the constructor. It builds a list of
    ''' DemoRow entries, starting with the Categorie type paired with the Categories labels.
    ''' </summary>
    Public Class DemoHelper
        Dim Categories As String() = {"ΜΗΧΑΝΗΣ", "ΧΕΙΡΟΣ", "ΤΑΠΕΤΟ", "ΚΙΛΙΜΙ", "ΦΛΟΚΑΤΗ", "ΠΑΠΛΩΜΑ", "ΚΟΥΒΕΡΤΑ"}
        ''' <summary>
        ''' Pairs a type with its string rows. The setters are private, so both values stay fixed
        ''' after construction.
        ''' </summary>
        Public Class DemoRow
            Private _info As Type
            Private _rows As String()
            Public Sub New(info As Type, rows As String())
                Me.info = info
                Me.rows = rows
            End Sub
            Public Property info As Type
                Get
                    Return _info
                End Get
                Private Set(value As Type)
                    _info = value
                End Set
            End Property
            Public Property rows As String()
                Get
                    Return _rows
                End Get
                Private Set(value As String())
                    _rows = value
                End Set
            End Property
        End Class
        Dim Session As oSession
        Dim base As Boolean
        Dim Data As Boolean
        ''' <summary>
        ''' Filled in the constructor with a single entry for Categorie.
        ''' </summary>
        Dim DemoRows As List(Of DemoRow) = New List(Of DemoRow)
        Public Sub New(Session As oSession, Basic As Boolean, DemoData As Boolean)
            Me.Session = Session
            base = Basic
            Me.Data = DemoData
            DemoRows.Add(New DemoRow(GetType(Categorie), Categories))
        End Sub
        Public Sub Config()
            Using Uow As DevExpress.Xpo.NestedUnitOfWork = Session.BeginNestedUnitOfWork()
            End Using
        End Sub
    End Class

End Namespace
''' <summary>
''' Persisted to the InterTransDetails table. The parameterless constructor binds the object to
''' XPO's default session.
''' </summary>
<PersistentAttribute("InterTransDetails")>
Public Class InterTransDetail
    Inherits GuidBase
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub
    Dim fInterTrans As InterTrans
    ''' <summary>
    ''' XPO links this reference to the collection on InterTrans that carries the same association
    ''' name, so both names must match.
    ''' </summary>
    <Association("InterTransItemsReferencesInterTrans")>
    Public Property InterTrans() As InterTrans
        Get
            Return fInterTrans
        End Get
        Set(ByVal value As InterTrans)
            ' SetPropertyValue stores the value in the backing field and raises XPO's change
            ' notification. The string must match the property name.
            SetPropertyValue(Of InterTrans)("InterTrans", fInterTrans, value)
        End Set
    End Property

    Dim fCarpet As Carpet
    Public Property Carpet() As Carpet
        Get
            Return fCarpet
        End Get
        Set(ByVal value As Carpet)
            SetPropertyValue(Of Carpet)("Carpet", fCarpet, value)
        End Set
    End Property
    Dim fRemarks As String
    ''' <summary>
    ''' Size -1 asks XPO for an unlimited-length text column.
    ''' </summary>
    <Size(-1)>
    Public Property Remarks() As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property

End Class
''' <summary>
''' Persisted to PivotLayouts, with each layout stored as bytes and linked to a Query. Unlike the
''' other classes here, the parameterless constructor calls the base constructor without passing a
''' session.
''' </summary>
<PersistentAttribute("PivotLayouts")>
Public Class PivotLayout
    Inherits GuidBase
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

    Dim fQuery As Query
    ''' <summary>
    ''' NoForeignKey keeps the association in the object model but tells XPO not to create a
    ''' database foreign-key constraint.
    ''' </summary>
    <Association("PivotLayoutReferencesQuery"), NoForeignKey>
    Public Property Query() As Query
        Get
            Return fQuery
        End Get
        Set(ByVal value As Query)
            SetPropertyValue(Of Query)("Query", fQuery, value)
        End Set
    End Property

    Dim fName As String
    Public Property Name() As String
        Get
            Return fName
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Name", fName, value)
        End Set
    End Property

    ''' <summary>
    ''' Raw layout bytes, stored as a binary column.
    ''' </summary>
    Dim fData() As Byte
    <MemberDesignTimeVisibility(True)>
    Public Property Data() As Byte()
        Get
            Return fData
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())("Data", fData, value)
        End Set
    End Property

End Class
''' <summary>
''' Persisted to UserLayouts and linked to one User, with the layout held as a byte array in
''' Content.
''' </summary>
<PersistentAttribute("UserLayouts")>
Public Class UserLayout
    Inherits GuidBase
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fUser As User
    <Association("UserLayoutReferencesUser")>
    Public Property User() As User
        Get
            Return fUser
        End Get
        Set(ByVal value As User)
            SetPropertyValue(Of User)("User", fUser, value)
        End Set
    End Property

    Dim fContent() As Byte
    <MemberDesignTimeVisibility(True)>
    Public Property Content() As Byte()
        Get
            Return fContent
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())("Content", fContent, value)
        End Set
    End Property

End Class
''' <summary>
''' Persisted to UserReports. It has the same shape as UserLayout but uses its own association name,
''' so User sees it as a separate collection.
''' </summary>
<PersistentAttribute("UserReports")>
Public Class UserReport
    Inherits GuidBase
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fUser As User
    <Association("UserReportReferencesUser")>
    Public Property User() As User
        Get
            Return fUser
        End Get
        Set(ByVal value As User)
            SetPropertyValue(Of User)("User", fUser, value)
        End Set
    End Property

    Dim fContent() As Byte
    <MemberDesignTimeVisibility(True)>
    Public Property Content() As Byte()
        Get
            Return fContent
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())("Content", fContent, value)
        End Set
    End Property

End Class
''' <summary>
''' When this is used as a struct member of a persistent object, the Persistent attributes fix the
''' column names Lat and Lon. The ToString property shadows Object.ToString and returns "Lat,Lon,0".
''' For example, Lat "1.5" and Lon "2.5" give "1.5,2.5,0".
''' </summary>
Public Structure LatLon
    <PersistentAttribute("Lat")>
    Public Property Lat As String

    <PersistentAttribute("Lon")>
    Public Property Lon As String
    Public ReadOnly Property ToString As String
        Get
            Return String.Format("{0},{1},0", Lat, Lon)
        End Get
    End Property

End Structure
''' <summary>
''' Has the same text format as LatLon, but Lat and Lon are public fields instead of
''' auto-properties.
''' </summary>
Public Structure LocationStruct
    Public ReadOnly Property ToString As String
        Get
            Return String.Format("{0},{1},0", Lat, Lon)
        End Get
    End Property

    <PersistentAttribute("Lat")>
    Public Lat As String

    <PersistentAttribute("Lon")>
    Public Lon As String

End Structure
