' Extends Log with a link to an Invoice and the full request and response text for that invoice,
' stored in CardSignLogs.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("CardSignLogs")>
Public Class CardSignLog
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
    ''' The named index speeds up finding all logs for an invoice, and the association pairs with a
    ''' collection on Invoice under the same name. NoForeignKey leaves the link without a database
    ''' constraint.
    ''' </summary>
    <Indexed(Name:="idx_CardSignLog_Invoice"), Association("CardSignLogReferencesInvoice"), NoForeignKey>
    Public Property Invoice As Invoice
        Get
            Return fInvoice
        End Get
        Set(value As Invoice)
            SetPropertyValue(NameOf(Invoice), fInvoice, value)
        End Set
    End Property
#End Region

#Region "Request"
    Private fRequest As String
    ''' <summary>
    ''' Unlimited size, like Response, so a full message body is stored whole instead of being cut
    ''' to XPO's default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.XmlCode)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Request), fRequest, value)
        End Set
    End Property
#End Region

#Region "Response"
    Private fResponse As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.XmlCode)>
    Public Property Response As String
        Get
            Return fResponse
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Response), fResponse, value)
        End Set
    End Property
#End Region

End Class
