' Persists per-document-type settings keyed by a DocumentType and an Owner text. These cover
' series, shipping and payment references, file paths, stored binary copies of report, attachment
' and label, footer and terms text, value and quantity signs, a balance column and print flags.
' With no Persistent attribute, the table name comes from the class name. Scalar properties write
' through SetPropertyValue on private fields. Report, Attachment and Label have no field and are
' held by the delayed-property storage under their string keys, so those keys must match the
' property names.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oEntryMethod(EntryMethod.Assign)>
Public Class DocuTypeMatch
    Inherits GuidBase

    Private fDocumentType As DocumentType
    ''' <summary>
    ''' The DtmToDT association links this reference to its other end. The unique index covers
    ''' DocumentType together with Owner, so each DocumentType can have only one match per Owner
    ''' value, and a duplicate pair fails on save.
    ''' </summary>
    <Association("DtmToDT")>
    <NoForeignKey()>
    <Indexed("Owner", Unique:=True, Name:="idx_DocuMatch")>
    Public Property DocumentType() As DocumentType
        Get
            Return fDocumentType
        End Get
        Set(ByVal value As DocumentType)
            SetPropertyValue("DocumentType", fDocumentType, value)
        End Set
    End Property

    Private fOwner As String
    ''' <summary>
    ''' Owner is the second half of the unique key declared on DocumentType, so changing it can
    ''' collide with an existing row for the same DocumentType.
    ''' </summary>
    <oColumnRole(FieldRole.Name, GetType(Invoice))>
    Public Property Owner() As String
        Get
            Return fOwner
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Owner", fOwner, value)
        End Set
    End Property

    Private fDocumentSerie As DocumentSerie
    ''' <summary>
    ''' DocumentSerie, ShippingPurpose, ShippingMethod and PaymentMethod all skip foreign key
    ''' creation, so the database checks none of these references.
    ''' </summary>
    <NoForeignKey()> Public Property DocumentSerie() As DocumentSerie
        Get
            Return fDocumentSerie
        End Get
        Set(ByVal value As DocumentSerie)
            SetPropertyValue("DocumentSerie", fDocumentSerie, value)
        End Set
    End Property

    Private fShippingPurpose As ShippingPurpose
    <NoForeignKey()> Public Property ShippingPurpose() As ShippingPurpose
        Get
            Return fShippingPurpose
        End Get
        Set(ByVal value As ShippingPurpose)
            SetPropertyValue("ShippingPurpose", fShippingPurpose, value)
        End Set
    End Property

    Private fShippingMethod As ShippingMethod
    <NoForeignKey()> Public Property ShippingMethod() As ShippingMethod
        Get
            Return fShippingMethod
        End Get
        Set(ByVal value As ShippingMethod)
            SetPropertyValue("ShippingMethod", fShippingMethod, value)
        End Set
    End Property

    Private fPaymentMethod As PaymentMethod
    <NoForeignKey()> Public Property PaymentMethod() As PaymentMethod
        Get
            Return fPaymentMethod
        End Get
        Set(ByVal value As PaymentMethod)
            SetPropertyValue("PaymentMethod", fPaymentMethod, value)
        End Set
    End Property

    Private fReportPath As String
    ''' <summary>
    ''' ReportPath, ThermalReportPath, AttachmentPath and LabelPath are unlimited-length text
    ''' columns. They are stored separately from the byte-array properties Report, Attachment and
    ''' Label further down.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FilePath)> Public Property ReportPath() As String
        Get
            Return fReportPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ReportPath", fReportPath, value)
        End Set
    End Property

    Private fThermalReportPath As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FilePath)> Public Property ThermalReportPath() As String
        Get
            Return fThermalReportPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ThermalReportPath", fThermalReportPath, value)
        End Set
    End Property

    Private fAttachmentPath As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FilePath)> Public Property AttachmentPath() As String
        Get
            Return fAttachmentPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("AttachmentPath", fAttachmentPath, value)
        End Set
    End Property

    Private fLabelPath As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FilePath)> Public Property LabelPath() As String
        Get
            Return fLabelPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LabelPath", fLabelPath, value)
        End Set
    End Property

    Private fTextReport As String
    ''' <summary>
    ''' TextReport and the three note columns after it are unlimited-length text, so long content is
    ''' not truncated by a default column size.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Memo)> Public Property TextReport() As String
        Get
            Return fTextReport
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TextReport", fTextReport, value)
        End Set
    End Property

    Private fFirstFooter As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)> Public Property FirstFooter() As String
        Get
            Return fFirstFooter
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FirstFooter", fFirstFooter, value)
        End Set
    End Property

    Private fSecondFooter As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)> Public Property SecondFooter() As String
        Get
            Return fSecondFooter
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SecondFooter", fSecondFooter, value)
        End Set
    End Property

    Private fTerms As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)> Public Property Terms() As String
        Get
            Return fTerms
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Terms", fTerms, value)
        End Set
    End Property

    Private fUseTextReport As Boolean
    ''' <summary>
    ''' ColumnDefaultValue(False) only sets the database column default, and a new in-memory object
    ''' already starts False as a Boolean.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property UseTextReport() As Boolean
        Get
            Return fUseTextReport
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UseTextReport", fUseTextReport, value)
        End Set
    End Property

    Private fValueSign As TransSign
    Public Property ValueSign() As TransSign
        Get
            ' Assigning to the property name inside Get sets the return value, so this behaves the
            ' same as Return fValueSign.
            ValueSign = fValueSign
        End Get
        Set(ByVal value As TransSign)
            SetPropertyValue("ValueSign", fValueSign, value)
        End Set
    End Property

    Private fQuantitySign As TransSign
    Public Property QuantitySign() As TransSign
        Get
            QuantitySign = fQuantitySign
        End Get
        Set(ByVal value As TransSign)
            SetPropertyValue("QuantitySign", fQuantitySign, value)
        End Set
    End Property

    Private fBalanceColumn As BalanceColumn
    Public Property BalanceColumn() As BalanceColumn
        Get
            ' This uses the same return-by-assignment form as ValueSign and QuantitySign. None of
            ' these three declares a column default, so a new object holds each enum's zero value.
            BalanceColumn = fBalanceColumn
        End Get
        Set(ByVal value As BalanceColumn)
            SetPropertyValue("BalanceColumn", fBalanceColumn, value)
        End Set
    End Property

    Private fAutoPrintAttachment As Boolean
    <ColumnDefaultValue(False)>
    Public Property AutoPrintAttachment() As Boolean
        Get
            Return fAutoPrintAttachment
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AutoPrintAttachment", fAutoPrintAttachment, value)
        End Set
    End Property

    Private fAutoPrintLabels As Boolean
    <ColumnDefaultValue(False)>
    Public Property AutoPrintLabels() As Boolean
        Get
            Return fAutoPrintLabels
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AutoPrintLabels", fAutoPrintLabels, value)
        End Set
    End Property

    Private fDocumentCopies As String
    ''' <summary>
    ''' DocumentCopies is stored as one unlimited text value rather than as related rows. Its column
    ''' role names the DocumentCopies type, but this class never parses the text.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> <oColumnRole(FieldRole.CollectionProperty, GetType(DocumentCopies))> Public Property DocumentCopies() As String
        Get
            Return fDocumentCopies
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DocumentCopies", fDocumentCopies, value)
        End Set
    End Property

    '--------------------------------------------------------  ATRIBUTO SIMBOLICO -------------------------------------------------------------------------

    <Delayed(False)>
    <Size(SizeAttribute.Unlimited)>
    <MemberDesignTimeVisibility(True)>
    <oColumnRole(FieldRole.Attachment)>
    Public Property Report() As Byte()
        Get
            ' No backing field exists here. GetDelayedPropertyValue reads the value kept under the
            ' key "Report", and the Delayed attribute makes it load from the database on first
            ' access rather than together with the object.
            Return GetDelayedPropertyValue(Of Byte())("Report")
        End Get
        Set(value As Byte())
            ' SetDelayedPropertyValue stores the array under the same key the getter reads.
            ' Changing one of the two strings without the other would split reads from writes.
            SetDelayedPropertyValue("Report", value)
        End Set
    End Property

    <Delayed(False)>
    <Size(SizeAttribute.Unlimited)>
    <MemberDesignTimeVisibility(True)>
    <oColumnRole(FieldRole.Attachment)>
    Public Property Attachment() As Byte()
        Get
            ' Attachment follows the same delayed pattern as Report, using the key "Attachment",
            ' and Label below does the same with "Label".
            Return GetDelayedPropertyValue(Of Byte())("Attachment")
        End Get
        Set(value As Byte())
            SetDelayedPropertyValue("Attachment", value)
        End Set
    End Property

    <Delayed(False)>
    <Size(SizeAttribute.Unlimited)>
    <MemberDesignTimeVisibility(True)>
    <oColumnRole(FieldRole.Attachment)>
    Public Property Label() As Byte()
        Get
            Return GetDelayedPropertyValue(Of Byte())("Label")
        End Get
        Set(value As Byte())
            SetDelayedPropertyValue("Label", value)
        End Set
    End Property
    '---------------------------------------------------------------------------------------------------------------------------------------------------------

    Private fGroupCodes As Boolean
    ''' <summary>
    ''' GroupCodes defaults to False at the column level, which matches the Boolean field's initial
    ''' value.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property GroupCodes() As Boolean
        Get
            Return fGroupCodes
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("GroupCodes", fGroupCodes, value)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor uses Session.DefaultSession. Pass a session explicitly to
    ''' create the object inside a specific session.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
