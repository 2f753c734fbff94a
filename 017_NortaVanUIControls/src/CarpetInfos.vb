' Gathers pricing and lookup data for one carpet from its XPO session and runs service-price
' calculation for the carpet's tasks. CarpetInfos finds the receipt the carpet arrived on through
' Incoming records. From that receipt it derives the customer, the carpet's share of the advance
' and the price list, which ServiceInfos then uses to calculate each task. Queries run on the
' carpet's own session unless the third constructor is given prepared queries. SScanRow is a
' separate holder for a scanned carpet's code, shelf, packing date, dimensions and category.
Imports System.Linq
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.Tables

Public Class CarpetInfos
    Private _Incomings As XPQuery(Of Model.Incoming)
    ''' <summary>
    ''' Lazily builds the Incoming query on the carpet's session the first time it is read, so
    ''' constructors that don't set it still work.
    ''' </summary>
    Private ReadOnly Property Incomings As XPQuery(Of Model.Incoming)
        Get
            If _Incomings Is Nothing Then _Incomings = New XPQuery(Of Model.Incoming)(uow)
            Return _Incomings
        End Get
    End Property
    Private _Packing As XPQuery(Of Model.ScannedCarpet)
    Private Packing As XPQuery(Of Model.ScannedCarpet)
    Dim Carpet As Model.Carpet
    Protected _Receipt As Model.Receipt
    ''' <summary>
    ''' The carpet must not be Nothing, because uow, DefaultPriceList and the task methods all read
    ''' its Session or details.
    ''' </summary>
    Sub New(Carpet As Model.Carpet)
        Me.Carpet = Carpet
    End Sub
    ''' <summary>
    ''' A price list given here takes precedence over every lookup in PriceList.
    ''' </summary>
    Sub New(Carpet As Model.Carpet, Pricelist As Model.Pricelist)
        Me.Carpet = Carpet
        _PriceList = Pricelist
    End Sub
    Private ReadOnly Property uow As oUnitOfWork
        Get
            Return Carpet.Session
        End Get
    End Property
    ''' <summary>
    ''' Passing shared queries lets many CarpetInfos reuse one query object; when one is omitted, a
    ''' new query is built on the carpet's session.
    ''' </summary>
    Sub New(Carpet As Model.Carpet, Optional QI As XPQuery(Of Model.Incoming) = Nothing, Optional Scanned As XPQuery(Of Model.ScannedCarpet) = Nothing)
        Me.Carpet = Carpet
        If Not Object.Equals(QI, Nothing) Then
            _Incomings = QI
        Else
            _Incomings = New XPQuery(Of Model.Incoming)(uow)
        End If
        If Not Object.Equals(Scanned, Nothing) Then
            Packing = Scanned
        Else
            Packing = New XPQuery(Of Model.ScannedCarpet)(uow)
        End If
    End Sub
    Private _Packed As Model.ScannedCarpet
    ''' <summary>
    ''' Finds the first Incoming whose carpet OID matches and caches its receipt, so the query runs
    ''' only until a receipt is found; while none is found, each read queries again.
    ''' </summary>
    Protected Friend ReadOnly Property iReceipt As Model.Receipt
        Get
            If Not Object.Equals(Carpet, Nothing) Then
                If Object.Equals(_Receipt, Nothing) Then
                    _Receipt = (From i In Incomings
                                Where i.Carpet.OID = Me.Carpet.OID
                                Select i.Receipt).FirstOrDefault()
                End If
            End If
            Return _Receipt
        End Get
    End Property
    ''' <summary>
    ''' Splits the receipt's advance evenly across its incomings and rounds to two places, e.g. 100
    ''' over 3 incomings gives 33.33. It applies only when the receipt exists and its Advance
    ''' converts to True; otherwise Nothing yields 0.
    ''' </summary>
    Protected Friend ReadOnly Property Advance As Decimal
        Get
            If Not Object.Equals(iReceipt, Nothing) AndAlso iReceipt.Advance Then
                Return Math.Round(iReceipt.ADVANCE / iReceipt.Incomings.Count, 2)
            End If
            Return Nothing
        End Get
    End Property

    Protected Friend ReadOnly Property Customer As Model.Customer
        Get
            If Not Object.Equals(iReceipt, Nothing) Then
                Return iReceipt.ACCEPTER
            End If
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Unlike iReceipt, this queries again on every read and overwrites the cached field.
    ''' </summary>
    Protected Friend ReadOnly Property Packed As Model.ScannedCarpet
        Get
            If Not Object.Equals(Carpet, Nothing) Then
                _Packed = (From p In Packing
                           Where p.OID = Carpet.OID
                           Select p).FirstOrDefault()
            End If
            Return _Packed
        End Get
    End Property
    Dim _PriceList As Model.Pricelist
    ''' <summary>
    ''' Resolution order is the price list passed to the constructor, then the receipt's, then the
    ''' customer's, and finally DefaultPriceList.
    ''' </summary>
    Public ReadOnly Property PriceList As Model.Pricelist
        Get
            If Not Object.Equals(_PriceList, Nothing) Then Return _PriceList
            If Not Object.Equals(iReceipt, Nothing) Then
                Return iReceipt.Pricelist
            ElseIf Not Object.Equals(Customer, Nothing) Then
                Return Customer.Pricelist
            Else
                Return DefaultPriceList
            End If
        End Get
    End Property
    ''' <summary>
    ''' Reads the Defaults record keyed "Pricelists" and uses its Value as the price list key;
    ''' without that record, it looks up the price list by Guid.Empty.
    ''' </summary>
    Public ReadOnly Property DefaultPriceList As Model.Pricelist
        Get
            Dim DefaultPrice As Model.Pricelist = Nothing
            Dim lDefault As Model.Defaults
            lDefault = Carpet.Session.GetObjectByKey(Of Model.Defaults)("Pricelists")
            If Not Object.Equals(lDefault, Nothing) Then
                DefaultPrice = Carpet.Session.GetObjectByKey(Of Model.Pricelist)(lDefault.Value)
            Else
                DefaultPrice = Carpet.Session.GetObjectByKey(Of Model.Pricelist)(Guid.Empty)
            End If
            Return DefaultPrice
        End Get
    End Property
    ''' <summary>
    ''' Builds a ServiceInfos for each carpet detail with the resolved price list. Details whose
    ''' service OID equals the fixed GUID below are skipped, and a PriceNotFound from any task stops
    ''' the loop and reaches the caller.
    ''' </summary>
    Public Sub CalculateTasks(SaveRecord As Boolean, Optional Update As ServiceInfos.UpdateOption = ServiceInfos.UpdateOption.All)
        For Each Task In Carpet.CarpetDetails
            With New ServiceInfos(Task, PriceList)
                Try
                    If Not Task.Service.OID = New Guid("99999999-9999-9999-9999-999999999999") Then .Calculate(SaveRecord, Update)
                Catch e As PriceNotFound
                    Throw e
                End Try
            End With
        Next
    End Sub
    ''' <summary>
    ''' Calculates one task; the resolved PriceList goes to ServiceInfos, while Pricelist1 and
    ''' KeekUnit are handed on to Calculate. A task with no service is skipped, as is one with the
    ''' fixed GUID below.
    ''' </summary>
    Public Sub CalculateTask(Task As Model.Task, SaveRecord As Boolean, Optional Pricelist1 As Model.Pricelist = Nothing, Optional KeekUnit As Boolean = False)
        With New ServiceInfos(Task, PriceList)

            Try
                If Not Object.Equals(Task.Service, Nothing) AndAlso Not Task.Service.OID = New Guid("99999999-9999-9999-9999-999999999999") Then .Calculate(SaveRecord, , Pricelist1, KeekUnit)
            Catch e As PriceNotFound
                Throw e
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Created on first use with the carpet and a Nothing second argument, then reused.
    ''' </summary>
    Protected Friend ReadOnly Property Helper As CarpetHelper
        Get
            If Object.Equals(_Helper, Nothing) Then
                _Helper = New CarpetHelper(Carpet, Nothing)
            End If
            Return _Helper
        End Get
    End Property

    Dim _Helper As CarpetHelper

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

End Class

''' <summary>
''' Holds one scanned carpet row. Each constructor fills a different subset of fields, and unset
''' fields keep their type defaults, such as Nothing for the shelf.
''' </summary>
Friend Class SScanRow
    Private _shelfCode As String
    Private _CarpetCode As Long
    Private _packed As Date

    Public Sub New()
    End Sub
    Public Sub New(Carpet As Long)
        _CarpetCode = Carpet
    End Sub

    Public Sub New(shelf As String, Carpet As Long)
        _shelfCode = shelf
        _CarpetCode = Carpet
    End Sub
    Private _length As Integer
    Private _width As Integer
    Private _category As String

    ''' <summary>
    ''' The category defaults to "00" when the caller gives none.
    ''' </summary>
    Public Sub New(Carpet As Long, Length As Integer, Width As Integer, Optional category As String = "00")
        Me._CarpetCode = Carpet
        Me._length = Length
        Me._width = Width
        Me._category = category
    End Sub
    Public Sub New(Day As String, Time As String, Year As String, Collaborator As String, Code As String, Length As String, Width As String, Category As String)
    End Sub
    Public Property Code As Long
        Get
            Return Me._CarpetCode
        End Get
        Set(value As Long)
            Me._CarpetCode = value
        End Set
    End Property

    Public ReadOnly Property Shelf As String
        Get
            Return Me._shelfCode
        End Get
    End Property
    Public Property Packed As Date
        Get
            Return Me._packed
        End Get
        Set(value As Date)
            _packed = value
        End Set
    End Property
    Public Property Length As Integer
        Get
            Return _length
        End Get
        Set(value As Integer)
            _length = value
        End Set
    End Property
    Public Property Width As Integer
        Get
            Return _width
        End Get
        Set(value As Integer)
            _width = value
        End Set
    End Property
    Public Property Category As String
        Get
            Return _category
        End Get
        Set(value As String)
            _category = value
        End Set
    End Property
End Class
