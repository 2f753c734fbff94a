' Records one message in the Messages table: the campaign it belongs to, a message identifier, the
' customer and the day it was sent, with GuidBase supplying the key.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Messages")> Public Class Message
    Inherits BaseObjects.Model.GuidBase

    Private fCampain As Campain
    Private fMessageID As String
    Private fCustomer As Customer
    Private fSendDay As Date

    ''' <summary>
    ''' XPO pairs this reference with the other end of the MessageReferencesCampain association by
    ''' that name. NoForeignKey leaves the link unchecked by the database, and the index speeds
    ''' fetching all messages of one campaign.
    ''' </summary>
    <Indexed(Name:="IX_Messages_Campain")> <Association("MessageReferencesCampain")> <NoForeignKey>
    Public Property Campain As Campain
        Get
            Return fCampain
        End Get
        Set(value As Campain)
            SetPropertyValue(Of Campain)("Campain", fCampain, value)
        End Set
    End Property
    ''' <summary>
    ''' SizeAttribute.Unlimited lets the identifier be of any length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> Public Property MessageID As String
        Get
            Return fMessageID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MessageID", fMessageID, value)
        End Set
    End Property
    <Indexed(Name:="IX_Messages_Customer")> <NoForeignKey> <oQuerable(True)>
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)("Customer", fCustomer, value)
        End Set
    End Property
    ''' <summary>
    ''' The year filter applies datepart to SendDay, so filtering works on the year alone and not on
    ''' the full date.
    ''' </summary>
    <PopupFilter> <YearFilter("datepart(yyyy,SendDay)", "Messages")> Public Property SendDay As Date
        Get
            Return fSendDay
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("SendDay", fSendDay, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
