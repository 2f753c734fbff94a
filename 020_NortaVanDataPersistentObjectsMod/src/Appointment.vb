' Persists a scheduled visit for a Customer in the Appointments table, keyed through GuidBase. Day
' and time are kept apart: DoDate carries the day, while Start, Finish, Arrival and the Alt times
' carry only a time of day on a fixed 1900 base day, which FullStart and FullFinish join back
' together. The read-only PersistentAlias properties are evaluated by XPO, either in queries or
' through EvaluateAlias. They take address data from DeliveryAddress unless its key text is the
' all-zero GUID, and from Customer in that case. ResourceId and AllDay translate to Route and
' HourGroup, and the aggregated Documents collection feeds the in-memory totals Items, Pieces and
' PiecesOrderd.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Appointments")>
<oTableCategorie(TableCategorie.Appointments, True, False)>
Public Class Appointment
    Inherits NortaVan.Data.BaseObjects.Model.GuidBase

    ''' <summary>
    ''' Backing fields; each one is written only through SetPropertyValue in its property, so the
    ''' Session sees every change.
    ''' </summary>
    Private fDoDate As DateTime
    Private fStart As DateTime
    Private fFinish As DateTime
    Private fCustomer As Customer
    Private fDescription As String
    Private fPriority As Priorities
    Private fHourGroup As HourGroup
    Private fRoute As Route
    Private fExtraWork As Boolean
    Private fSort As Int16
    Private fArrival As DateTime
    Private fExtraTime As DateTime
    Private fDistance As Decimal
    Private fDuration As DateTime
    Private fGroup As Int16
    Private fCallBefore As Boolean
    Private fQuantity As Int16
    Private fDeadline As DateTime
    Private fTasks As String
    Private fDeliveryAddress As Address
    Private fCanceled As Boolean
    Private fAltHourGroup As HourGroup
    Private fAltStart As DateTime
    Private fAltFinish As DateTime
    Private fReminderInfo As String
    Private fRecurrenceInfo As String

    Public Sub New(session As Session)
        MyBase.New(session)
        ' IsLoading is true while XPO fills the object from the database, so the defaults below
        ' apply only to new objects and never overwrite stored values.
        If Not IsLoading Then
            ' Time-only fields use the 1900 base day, and only their hour and minute are read by
            ' the FullStart and FullFinish aliases.
            Start = New DateTime(1900, 1, 1, 0, 0, 0)
            Finish = New DateTime(1900, 1, 1, 0, 0, 0)
            Arrival = New DateTime(1900, 1, 1, 0, 0, 0)
            Distance = 0D
        End If
    End Sub

    Public Sub New(session As Session, Customer As Customer)
        MyBase.New(session)
        If Not IsLoading Then
            Me.Customer = Customer
            ' Date.Today.Date strips the time, so DoDate holds midnight of the current local day.
            Me.DoDate = Date.Today.Date
            ' Nothing for a DateTime is its default value, midnight of year 1, not the 1900 base
            ' day used by the first constructor; the aliases still read it as 00:00.
            Start = Nothing
            Finish = Nothing
            Arrival = New DateTime(1900, 1, 1, 0, 0, 0)
            Distance = 0D
        End If
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    <Indexed(Name:="DoDate")>
    <oColumnRole(FieldRole.Timestamp)>
    <YearFilter("datepart(yyyy,DoDate)", "Appointments")>
    Public Property DoDate As DateTime
        Get
            Return fDoDate
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DoDate", fDoDate, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property Start As DateTime
        Get
            Return fStart
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Start", fStart, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property Finish As DateTime
        Get
            Return fFinish
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Finish", fFinish, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed for lookups by customer. NoForeignKey lets the database keep an appointment whose
    ''' Customer row is gone.
    ''' </summary>
    <Indexed(Name:="Customer")>
    <oQuerable(True)>
    <oDisplayColumns("Counter,FullName")>
    <NoForeignKey>
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)("Customer", fCustomer, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.EditAuxiliary)>
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Description", fDescription, value)
        End Set
    End Property

    Public Property Priority As Priorities
        Get
            Return fPriority
        End Get
        Set(value As Priorities)
            SetPropertyValue(Of Priorities)("Priority", fPriority, value)
        End Set
    End Property

    <NoForeignKey>
    Public Property HourGroup As HourGroup
        Get
            Return fHourGroup
        End Get
        Set(value As HourGroup)
            SetPropertyValue(Of HourGroup)("HourGroup", fHourGroup, value)
        End Set
    End Property

    <DbType("NoForeignKey")>
    <oColumnRole(FieldRole.Auxiliary)>
    Public Property Route As Route
        Get
            Return fRoute
        End Get
        Set(value As Route)
            SetPropertyValue(Of Route)("Route", fRoute, value)
        End Set
    End Property

    Public Property ExtraWork As Boolean
        Get
            Return fExtraWork
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ExtraWork", fExtraWork, value)
        End Set
    End Property

    ''' <summary>
    ''' Sort and Group are Int16, so their values are limited to -32768 through 32767.
    ''' </summary>
    Public Property Sort As Int16
        Get
            Return fSort
        End Get
        Set(value As Int16)
            SetPropertyValue(Of Int16)("Sort", fSort, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property Arrival As DateTime
        Get
            Return fArrival
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Arrival", fArrival, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property ExtraTime As DateTime
        Get
            Return fExtraTime
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("ExtraTime", fExtraTime, value)
        End Set
    End Property

    Public Property Distance As Decimal
        Get
            Return fDistance
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Distance", fDistance, value)
        End Set
    End Property

    Public Property Duration As DateTime
        Get
            Return fDuration
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Duration", fDuration, value)
        End Set
    End Property

    ''' <summary>
    ''' Group is bracketed because it is a Visual Basic keyword; the persisted name passed to
    ''' SetPropertyValue is the plain word Group.
    ''' </summary>
    Public Property [Group] As Int16
        Get
            Return fGroup
        End Get
        Set(value As Int16)
            SetPropertyValue(Of Int16)("Group", fGroup, value)
        End Set
    End Property

    Public Property CallBefore As Boolean
        Get
            Return fCallBefore
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CallBefore", fCallBefore, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Quantity)>
    Public Property Quantity As Int16
        Get
            Return fQuantity
        End Get
        Set(value As Int16)
            SetPropertyValue(Of Int16)("Quantity", fQuantity, value)
        End Set
    End Property

    Public Property Deadline As DateTime
        Get
            Return fDeadline
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Deadline", fDeadline, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as one unlimited text column. The oColumnRole attribute names AppTask and its
    ''' DESCRIPTION column as the source of the values.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.EditAuxiliaryList, "NortaVan.Data.PersistentObjects.Model.AppTask", "DESCRIPTION", "DESCRIPTION", False)>
    Public Property Tasks As String
        Get
            Return fTasks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Tasks", fTasks, value)
        End Set
    End Property

    <NoForeignKey>
    Public Property DeliveryAddress As Address
        Get
            Return fDeliveryAddress
        End Get
        Set(value As Address)
            SetPropertyValue(Of Address)("DeliveryAddress", fDeliveryAddress, value)
        End Set
    End Property

    ''' <summary>
    ''' Picks the customer's latitude when the delivery address key text is the all-zero GUID, and
    ''' the delivery address's otherwise. The Actual aliases below use the same test.
    ''' </summary>
    <oColumnRole(FieldRole.System)>
    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.DotLat], [DeliveryAddress.DotLat])")>
    Public ReadOnly Property DotLat As String
        Get
            Return EvaluateAlias("DotLat")
        End Get
    End Property

    <oColumnRole(FieldRole.System)>
    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.DotLon], [DeliveryAddress.DotLon])")>
    Public ReadOnly Property DotLon As String
        Get
            Return EvaluateAlias("DotLon")
        End Get
    End Property

    ''' <summary>
    ''' The customer branch reads Customer.Address, but the delivery branch reads
    ''' DeliveryAddress.Name.
    ''' </summary>
    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.Address], [DeliveryAddress.Name])")>
    Public ReadOnly Property ActualAddress As String
        Get
            Return EvaluateAlias("ActualAddress")
        End Get
    End Property

    ''' <summary>
    ''' Builds SORT, then a tab, then DESCRIPTION. Only the customer branch pads SORT to four
    ''' characters, so a SORT of 7 yields 0007 in that branch and 7 in the delivery branch.
    ''' </summary>
    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', Concat(PadLeft([Customer.Region.Sector.SORT], 4, '0'), Char(9), [Customer.Region.Sector.DESCRIPTION]), Concat([DeliveryAddress.Region.Sector.SORT], Char(9), [DeliveryAddress.Region.Sector.DESCRIPTION]))")>
    Public ReadOnly Property ActualSector As String
        Get
            Return EvaluateAlias("ActualSector")
        End Get
    End Property

    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', Concat(PadLeft([Customer.Region.SORT], 4, '0'), Char(9), [Customer.Region.DESCRIPTION]), Concat([DeliveryAddress.Region.SORT], Char(9), [DeliveryAddress.Region.DESCRIPTION]))")>
    Public ReadOnly Property ActualRegion As String
        Get
            Return EvaluateAlias("ActualRegion")
        End Get
    End Property

    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.AreaCode], [DeliveryAddress.AreaCode])")>
    Public ReadOnly Property ActualAreaCode As String
        Get
            Return EvaluateAlias("ActualAreaCode")
        End Get
    End Property

    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.FoundAs], [DeliveryAddress.FoundAs])")>
    Public ReadOnly Property ActualFoundAs As String
        Get
            Return EvaluateAlias("ActualFoundAs")
        End Get
    End Property

    <PersistentAlias("Iif(ToStr([DeliveryAddress.OID]) = '00000000-0000-0000-0000-000000000000', [Customer.Floor.DESCRIPTION], [DeliveryAddress.Floor.DESCRIPTION])")>
    Public ReadOnly Property ActualFloor As String
        Get
            Return EvaluateAlias("ActualFloor")
        End Get
    End Property

    Public Property Canceled As Boolean
        Get
            Return fCanceled
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Canceled", fCanceled, value)
        End Set
    End Property

    <NoForeignKey>
    Public Property AltHourGroup As HourGroup
        Get
            Return fAltHourGroup
        End Get
        Set(value As HourGroup)
            SetPropertyValue(Of HourGroup)("AltHourGroup", fAltHourGroup, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property AltStart As DateTime
        Get
            Return fAltStart
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("AltStart", fAltStart, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    Public Property AltFinish As DateTime
        Get
            Return fAltFinish
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("AltFinish", fAltFinish, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property ReminderInfo As String
        Get
            Return fReminderInfo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ReminderInfo", fReminderInfo, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property RecurrenceInfo As String
        Get
            Return fRecurrenceInfo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RecurrenceInfo", fRecurrenceInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent members are not stored in the table; they are computed on each read by loading
    ''' the Documents collection.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property Items As String
        Get
            ' Takes only the first Delivery among the documents and joins the Carpet keys of its
            ' Outgoings with commas. An appointment with no Delivery yields an empty string.
            Dim outgoings = (From d In Documents Select d Where TypeOf d.Document Is Delivery Select o = CType(d.Document, Delivery).Outgoings).FirstOrDefault()
            If Not Equals(outgoings, Nothing) Then
                Return String.Join(",", (From x In outgoings Select x.Carpet.OID).ToArray())
            End If
            Return ""
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property Pieces As Integer
        Get
            ' Counts Outgoings over every Delivery, not just the first. With two deliveries
            ' holding 3 and 2 outgoings, Pieces is 5 while Items lists only the 3 keys of the
            ' first.
            Return (From d In Documents Select d Where TypeOf d.Document Is Delivery).Sum(Function(d) DirectCast(d.Document, Delivery).Outgoings.Count)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property PiecesOrderd As Integer
        Get
            ' Sums PreOrders quantities across all documents, whatever their type; an appointment
            ' with no documents gives 0.
            Return (From d In Documents Select d.PreOrders.Sum(Function(x) x.Quantity)).Sum
        End Get
    End Property

    ''' <summary>
    ''' Adds Start's hour and minute to DoDate and drops the seconds, so a Start of 09:30:45 yields
    ''' 09:30 on the DoDate day.
    ''' </summary>
    <PersistentAlias("AddMinutes(AddHours(DoDate,GetHour(Start)),GetMinute(Start))")>
    Public Property FullStart As DateTime
        Get
            Return EvaluateAlias("FullStart")
        End Get
        Set(value As DateTime)
            ' Splits the value: the day goes to DoDate, and the time, seconds included, goes to
            ' Start on the 1900 base day.
            DoDate = value.Date
            Start = New DateTime(1900, 1, 1, value.Hour, value.Minute, value.Second)
        End Set
    End Property

    <PersistentAlias("AddMinutes(AddHours(DoDate,GetHour(Finish)),GetMinute(Finish))")>
    Public Property FullFinish As DateTime
        Get
            Return EvaluateAlias("FullFinish")
        End Get
        Set(value As DateTime)
            ' DoDate is shared with FullStart, so assigning a FullFinish on another day moves the
            ' start to that day as well.
            DoDate = value.Date
            Finish = New DateTime(1900, 1, 1, value.Hour, value.Minute, value.Second)
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Route key as text.
    ''' </summary>
    <PersistentAlias("ToStr([Route.OID])")>
    Public Property ResourceId As String
        Get
            Return EvaluateAlias("ResourceId")
        End Get
        Set(value As String)
            Dim parsedGuid As Guid
            ' Text that is not a GUID leaves Route unchanged; a valid GUID is looked up in this
            ' object's Session.
            If Guid.TryParse(value, parsedGuid) Then
                Route = Session.GetObjectByKey(GetType(Route), parsedGuid)
            End If
        End Set
    End Property

    ''' <summary>
    ''' True only when the HourGroup key text is the all-zero GUID; the getter reads nothing else.
    ''' </summary>
    <PersistentAlias("Iif(ToStr([HourGroup.OID]) = '00000000-0000-0000-0000-000000000000', True, False)")>
    Public Property AllDay As Boolean
        Get
            Return EvaluateAlias("AllDay")
        End Get
        Set(value As Boolean)
            Select Case value
                Case True
                    ' Acts only when HourGroup is not already the Guid.Empty one; otherwise Start
                    ' and Finish keep their values. When it does act, the range 00:00:01 to
                    ' 23:59:59 covers the whole day.
                    If Not Equals(HourGroup.OID, Guid.Empty) Then
                        HourGroup = Session.GetObjectByKey(GetType(HourGroup), Guid.Empty)
                        Start = New DateTime(1900, 1, 1, 0, 0, 1)
                        Finish = New DateTime(1900, 1, 1, 23, 59, 59)
                    End If
                Case Else
                    ' Sets an 08:00 to 16:00 window but leaves HourGroup alone. Because the getter
                    ' reads only HourGroup, it keeps reporting the previous state until HourGroup
                    ' changes.
                    Start = New DateTime(1900, 1, 1, 8, 0, 0)
                    Finish = New DateTime(1900, 1, 1, 16, 0, 0)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Compares text, so DotLat 0 with DotLon 0 gives 0,0 and counts as not geocoded, while 0.0
    ''' with 0 gives 0.0,0 and counts as geocoded.
    ''' </summary>
    <PersistentAlias("[DotLat] Is Not Null And [DotLon] Is Not Null And Concat([DotLat], ',', [DotLon]) <> '0,0'")>
    <oColumnRole(FieldRole.System)>
    Public ReadOnly Property Geocoded As Boolean
        Get
            Return EvaluateAlias("Geocoded")
        End Get
    End Property

    ''' <summary>
    ''' ToInt converts each document's isReceipt to a number, and the result is True once the sum
    ''' over Documents exceeds 0; HasDelivery applies the same rule to isDelivery.
    ''' </summary>
    <PersistentAlias("Documents[].Sum(ToInt(isReceipt))>0")>
    Public ReadOnly Property HasReceipt As Boolean
        Get
            Return EvaluateAlias("HasReceipt")
        End Get
    End Property

    <PersistentAlias("Documents[].Sum(ToInt(isDelivery))>0")>
    Public ReadOnly Property HasDelivery As Boolean
        Get
            Return EvaluateAlias("HasDelivery")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the AppDocs children part of this appointment, so XPO deletes them together
    ''' with it. The association name must match the one declared on AppDocs.
    ''' </summary>
    <Association("AppDocsReferencesAppointment"), Aggregated>
    Public ReadOnly Property Documents As XPCollection(Of AppDocs)
        Get
            Return GetCollection(Of AppDocs)("Documents")
        End Get
    End Property
End Class
