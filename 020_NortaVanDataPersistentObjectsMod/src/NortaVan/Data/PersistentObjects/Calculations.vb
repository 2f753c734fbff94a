' Finds the receipt for a carpet and runs a calculation for each of the carpet's details. The
' constructor looks up the receipt once, and Owner and PriceList both read through it.
' CalculateTasks wraps each detail in a disposable TaskInfos, calls Calculate, and lets any
' exception pass to the caller. This stops the loop at the first failing detail.
' TaskInfos.Calculate throws PriceNotFoundException on every call.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Core.General

Namespace Global.NortaVan.Data.PersistentObjects
Public Class Calculations
    Implements IDisposable
    Private _carpet As Carpet
    Public Sub New(ByVal Carpet As Carpet)
        _carpet = Carpet
        ' Joins Incoming rows to their Receipt in the carpet's own session and keeps the first
        ' receipt whose incoming row points at this carpet by OID; with no match, _receipt stays
        ' Nothing.
        _receipt = (From i In New XPQuery(Of Incoming)(_carpet.Session)
                    Join r In New XPQuery(Of Receipt)(_carpet.Session) On i.Receipt Equals r
                    Where i.Carpet.OID = _carpet.OID
                    Select r).FirstOrDefault
    End Sub

#Region "Properties"
    Private _receipt As Receipt

    Public ReadOnly Property Receipt As Receipt
        Get
            Return _receipt
        End Get

    End Property

    ''' <summary>
    ''' Needs a receipt to have been found in the constructor.
    ''' </summary>
    Public ReadOnly Property Owner As Customer
        Get
            Return _receipt.ACCEPTER
        End Get

    End Property

    ''' <summary>
    ''' Goes through Owner, so it has the same need for a found receipt.
    ''' </summary>
    Public ReadOnly Property PriceList As Pricelist
        Get
            Return Owner.Pricelist
        End Get

    End Property

#End Region

    Public Sub CalculateTasks()
        ' A new TaskInfos is made and disposed for each detail, even when Calculate throws.
        For Each task In _carpet.CarpetDetails
            Using task_calcs As New TaskInfos(task)
                Try
                    task_calcs.Calculate()
                Catch ex As TaskInfos.PriceNotFoundException
                    Throw ex
                Catch ex As Exception
                    Throw ex
                End Try
            End Using
        Next
    End Sub

#Region "Local"

    Private Function Price(ByVal Service As Service) As Price
        ' Matches a price on four keys compared by OID or value: the owner's price list, the
        ' carpet's Seazon as Year, the carpet's Categorie, and the given service; it returns
        ' Nothing when none matches.
        Return (From p In New XPQuery(Of Price)(_carpet.Session)
                Where (p.Pricelist.OID = PriceList.OID) AndAlso (p.Year = _carpet.Seazon) AndAlso (p.Categorie.OID = _carpet.Categorie.OID) AndAlso (p.Service.OID = Service.OID)
                Select p).FirstOrDefault

    End Function

    Private Function ServiceUnit(ByVal Service As Service) As Units
        Return Units.Piece
    End Function

    Private Function ServiceValue(ByVal Service As Service) As Decimal
        Dim v = 0D
        Return v
    End Function

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' The disposing branch is empty, so disposal only sets the flag; later calls change nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Task Infos"

    ''' <summary>
    ''' Holds one Task for the duration of a single Calculate call inside CalculateTasks.
    ''' </summary>
    Public Class TaskInfos
        Implements IDisposable

        Private task As Task

        Public Sub New(ByVal Task As Task)
            Me.task = Task
        End Sub

        Public Sub Calculate()
            Throw New PriceNotFoundException("Δεν βρέθηκε τιμή")

        End Sub

        ''' <summary>
        ''' Thrown by Calculate; CalculateTasks catches it by type and throws it again.
        ''' </summary>
        Public Class PriceNotFoundException
            Inherits Exception

            Public Sub New()
            End Sub

            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub

            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub

        End Class

#Region "IDisposable Support"
        Private disposedValue As Boolean ' To detect redundant calls

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region
    End Class


#End Region

End Class

End Namespace
