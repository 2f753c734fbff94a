' Persists an appointment type in AppTypes as an Auxiliary subtype. It carries links to document
' types and to a MessageTemplate, plus independent boolean switches. Its oTableCategorie attribute
' uses the same AppTasks category value as AppTask. Every property writes through
' SetPropertyValue, so the owning Session tracks each change and saves it on commit.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("AppTypes")>
<oTableCategorie(NortaVan.Core.General.TableCategorie.AppTasks, False, False)>
Public Class AppType
    Inherits Auxiliary

    Private fRelated As String
    Private fDeliveryNote As DocumentType
    Private fServiceDocForTraders As DocumentType
    Private fServiceDocForRetail As DocumentType
    Private fCampain As MessageTemplate
    Private fSendOnInsert As Boolean
    Private fSendOnUpdate As Boolean
    Private fSendOnButtonClick As Boolean
    Private fUploadCanceled As Boolean
    Private fAutoCreateInvoice As Boolean

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' Stored as plain text. The oColumnRole attribute ties it to the Invoice role and type, but
    ''' nothing here checks that the text names an invoice.
    ''' </summary>
    <oColumnRole(FieldRole.Invoice, GetType(Invoice), Nothing, Nothing, Nothing, False, True)>
    Public Property Related As String
        Get
            Return fRelated
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Related", fRelated, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Campain, the three DocumentType links keep their database foreign keys, so each
    ''' stored key must match a DocumentType row or be null.
    ''' </summary>
    Public Property DeliveryNote As DocumentType
        Get
            Return fDeliveryNote
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("DeliveryNote", fDeliveryNote, value)
        End Set
    End Property

    Public Property ServiceDocForTraders As DocumentType
        Get
            Return fServiceDocForTraders
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("ServiceDocForTraders", fServiceDocForTraders, value)
        End Set
    End Property

    Public Property ServiceDocForRetail As DocumentType
        Get
            Return fServiceDocForRetail
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("ServiceDocForRetail", fServiceDocForRetail, value)
        End Set
    End Property

    ''' <summary>
    ''' NoForeignKey removes the database constraint, so the stored key may point at a
    ''' MessageTemplate that no longer exists.
    ''' </summary>
    <NoForeignKey>
    Public Property Campain As MessageTemplate
        Get
            Return fCampain
        End Get
        Set(value As MessageTemplate)
            SetPropertyValue(Of MessageTemplate)("Campain", fCampain, value)
        End Set
    End Property

    ''' <summary>
    ''' The three Send flags are independent of each other; nothing here stops more than one from
    ''' being set at once.
    ''' </summary>
    Public Property SendOnInsert As Boolean
        Get
            Return fSendOnInsert
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SendOnInsert", fSendOnInsert, value)
        End Set
    End Property

    Public Property SendOnUpdate As Boolean
        Get
            Return fSendOnUpdate
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SendOnUpdate", fSendOnUpdate, value)
        End Set
    End Property

    Public Property SendOnButtonClick As Boolean
        Get
            Return fSendOnButtonClick
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SendOnButtonClick", fSendOnButtonClick, value)
        End Set
    End Property

    Public Property UploadCanceled As Boolean
        Get
            Return fUploadCanceled
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UploadCanceled", fUploadCanceled, value)
        End Set
    End Property

    ''' <summary>
    ''' The True default is set on the column only. A new AppType built in code keeps
    ''' fAutoCreateInvoice False until it is assigned.
    ''' </summary>
    <ColumnDefaultValue(True)>
    Public Property AutoCreateInvoice As Boolean
        Get
            Return fAutoCreateInvoice
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("AutoCreateInvoice", fAutoCreateInvoice, value)
        End Set
    End Property

End Class
