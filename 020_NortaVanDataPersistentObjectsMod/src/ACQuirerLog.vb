' Stores one entry of the ACQuirerLogs table, adding to the Log base the invoice the exchange
' belongs to.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' A logged exchange with the card acquirer for an invoice.
''' </summary>
<Persistent("ACQuirerLogs")>
Public Class ACQuirerLog
    Inherits Log

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Invoice"
    Private fInvoice As Invoice
    ''' <summary>
    ''' XPO joins this reference to the Invoice side by the association name. NoForeignKey leaves
    ''' the column without a database constraint, and the named index speeds up finding an invoice's
    ''' entries.
    ''' </summary>
    <Indexed(Name:="idx_ACQuirerLog_Invoice"), Association("ACQuirerLogReferencesInvoice"), NoForeignKey>
    Public Property Invoice As Invoice
        Get
            Return fInvoice
        End Get
        Set(value As Invoice)
            SetPropertyValue(NameOf(Invoice), fInvoice, value)
        End Set
    End Property
#End Region

End Class
