' Links one appointment to one Invoice-typed document in the AppDocs table, tagged with an
' AppType, and owns the pre-orders attached to that link.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' A document issued for an appointment, with its document type.
''' </summary>
<Persistent("AppDocs")>
Public Class AppDocs
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Appointment"
    Private fAppointment As Appointment
    ''' <summary>
    ''' Association names tie this reference and Document to the member of the same association on
    ''' Appointment and Invoice. NoForeignKey leaves both columns without a database constraint.
    ''' </summary>
    <Association("AppDocsReferencesAppointment"), NoForeignKey>
    Public Property Appointment As Appointment
        Get
            Return fAppointment
        End Get
        Set(value As Appointment)
            SetPropertyValue(NameOf(Appointment), fAppointment, value)
        End Set
    End Property
#End Region

#Region "Type"
    Private fType As AppType
    Public Property Type As AppType
        Get
            Return fType
        End Get
        Set(value As AppType)
            SetPropertyValue(NameOf(Type), fType, value)
        End Set
    End Property
#End Region

#Region "Document"
    Private fDocument As Invoice
    <Association("AppDocsReferencesInvoice"), NoForeignKey>
    Public Property Document As Invoice
        Get
            Return fDocument
        End Get
        Set(value As Invoice)
            SetPropertyValue(NameOf(Document), fDocument, value)
        End Set
    End Property
#End Region

#Region "PreOrders"
    ''' <summary>
    ''' Aggregated makes the pre-orders part of this object, so XPO deletes them when it is deleted.
    ''' GetCollection loads them lazily by member name, which must equal the property's own name.
    ''' </summary>
    <Association("PreOrderReferencesAppDocs"), Aggregated>
    Public ReadOnly Property PreOrders As XPCollection(Of PreOrder)
        Get
            Return GetCollection(Of PreOrder)(NameOf(PreOrders))
        End Get
    End Property
#End Region

End Class
