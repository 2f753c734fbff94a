' Persists one document type as a row of the DocumentTypes table and adds print, numbering, fiscal
' and mail settings to what Auxiliary provides. Every property reads its private backing field and
' writes through SetPropertyValue, so XPO can record the change and mark the object modified
' before the session commits it. Reversal, Trans and WholSaleTrans point to other rows of this
' same table, so one type can name related document types. DocuTypeMatches exposes an owned
' collection of DocuTypeMatch rows. The constructor and AfterConstruction add no logic of their
' own.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("DocumentTypes")> <oTableCategorie(TableCategorie.DocuTypes)> Public Class DocumentType
    Inherits Auxiliary

    ''' <summary>
    ''' Backing fields are meant to be written only through the property setters; assigning one
    ''' directly skips SetPropertyValue, so the change raises no notification and is not seen as a
    ''' modification.
    ''' </summary>
    Private fSaveToDB As Boolean
    Private fPrint As Boolean
    Private fReversal As DocumentType
    Private fTrans As DocumentType
    Private fWholSaleTrans As DocumentType
    Private fBulkTrans As Boolean
    Private fMailTemplate As String
    Private fTerms As String
    Private fPerYearNum As Boolean
    Private fPreNumbered As Boolean
    Private fFiscalCode As DocumentFiscalCodes
    Private fMyDataCode As MyData.invoiceType
    Private fAskBeforePrint As Boolean
    Private fShowWarnings As Boolean
    Private fisDeliveryNote As Boolean
    Private fselfPricing As Boolean
    Private fUseBackupFP As Boolean

    Public Property SaveToDB As Boolean
        Get
            Return fSaveToDB
        End Get
        Set(value As Boolean)
            ' The first argument must equal the property name, because XPO uses it to raise the
            ' change notification for the mapped member; a misspelt name breaks tracking for that
            ' property.
            SetPropertyValue(Of Boolean)("SaveToDB", fSaveToDB, value)
        End Set
    End Property
    Public Property Print As Boolean
        Get
            Return fPrint
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Print", fPrint, value)
        End Set
    End Property
    ''' <summary>
    ''' A reference to another DocumentType of the same table. NoForeignKey stops the database from
    ''' creating a constraint, so the stored key is not checked against existing rows. The column
    ''' default only fills rows that existed when the column was added.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> <NoForeignKey> Public Property Reversal As DocumentType
        Get
            Return fReversal
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("Reversal", fReversal, value)
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as Reversal: a self-reference with no foreign key constraint, and nothing here
    ''' stops it from pointing at this same DocumentType.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> <NoForeignKey> Public Property Trans As DocumentType
        Get
            Return fTrans
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("Trans", fTrans, value)
        End Set
    End Property
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> <NoForeignKey> Public Property WholSaleTrans As DocumentType
        Get
            Return fWholSaleTrans
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("WholSaleTrans", fWholSaleTrans, value)
        End Set
    End Property
    Public Property BulkTrans As Boolean
        Get
            Return fBulkTrans
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("BulkTrans", fBulkTrans, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) is the unlimited size, so this column takes text of any length instead of the
    ''' default short string column.
    ''' </summary>
    <Size(-1)> <oColumnRole(FieldRole.vHtmlBody)> Public Property MailTemplate As String
        Get
            Return fMailTemplate
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MailTemplate", fMailTemplate, value)
        End Set
    End Property
    <Size(-1)> <oColumnRole(FieldRole.vAddress)> Public Property Terms As String
        Get
            Return fTerms
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Terms", fTerms, value)
        End Set
    End Property
    Public Property PerYearNum As Boolean
        Get
            Return fPerYearNum
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PerYearNum", fPerYearNum, value)
        End Set
    End Property
    <ColumnDefaultValue(False)> Public Property PreNumbered As Boolean
        Get
            Return fPreNumbered
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PreNumbered", fPreNumbered, value)
        End Set
    End Property
    Public Property FiscalCode As DocumentFiscalCodes
        Get
            Return fFiscalCode
        End Get
        Set(value As DocumentFiscalCodes)
            SetPropertyValue(Of DocumentFiscalCodes)("FiscalCode", fFiscalCode, value)
        End Set
    End Property
    Public Property MyDataCode As MyData.invoiceType
        Get
            Return fMyDataCode
        End Get
        Set(value As MyData.invoiceType)
            SetPropertyValue(Of MyData.invoiceType)("MyDataCode", fMyDataCode, value)
        End Set
    End Property
    <ColumnDefaultValue(False)> Public Property AskBeforePrint As Boolean
        Get
            Return fAskBeforePrint
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("AskBeforePrint", fAskBeforePrint, value)
        End Set
    End Property
    ''' <summary>
    ''' Rows that existed when the column was added read True. A DocumentType created in code still
    ''' starts with False, because nothing sets fShowWarnings and XPO writes the field's own value
    ''' on insert.
    ''' </summary>
    <ColumnDefaultValue(True)> Public Property ShowWarnings As Boolean
        Get
            Return fShowWarnings
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ShowWarnings", fShowWarnings, value)
        End Set
    End Property
    ''' <summary>
    ''' Different structure than Legal Invoices, each line can have it's own due
    ''' </summary>
    <ColumnDefaultValue(False)> Public Property isDeliveryNote As Boolean
        Get
            Return fisDeliveryNote
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("isDeliveryNote", fisDeliveryNote, value)
        End Set
    End Property
    ''' <summary>
    ''' If False, Auto pricing works normally
    ''' If TRUE Auto pricing Will use the SELF CODES for debiting </summary>
    <ColumnDefaultValue(False)> Public Property selfPricing As Boolean
        Get
            Return fselfPricing
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("selfPricing", fselfPricing, value)
        End Set
    End Property
    ''' <summary>
    ''' Specifically for offers
    ''' </summary>
    Public Property UseBackupFP As Boolean
        Get
            Return fUseBackupFP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseBackupFP", fUseBackupFP, value)
        End Set
    End Property
    ''' <summary>
    ''' List where legal document types denotes as the end receiver one of my delivery notes
    ''' </summary>
    ''' <returns></returns>
    <oColumnRole(FieldRole.CreditTargetsList)>
    <Association("DtmToDT"), Aggregated> Public ReadOnly Property DocuTypeMatches As XPCollection(Of DocuTypeMatch)
        Get
            ' GetCollection loads the DocuTypeMatch objects linked through the DtmToDT
            ' association, and the name passed must match this property. Aggregated makes them
            ' parts of this object, so XPO deletes them together with it.
            Return GetCollection(Of DocuTypeMatch)("DocuTypeMatches")
        End Get
    End Property
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        ' AfterConstruction runs only for objects created in code, not for ones loaded from the
        ' database, so any defaults for new document types belong here after the base call.
        MyBase.AfterConstruction()
    End Sub

End Class
