' Maps one TRCS table row to an XPO persistent object holding several references to other records
' (TRNR_ID, MTRL_ID and MTSD_ID), a quantity, a group of Decimal amounts and two free-text
' columns. Each property keeps its value in a private backing field and writes it through
' SetPropertyValue, so the owning Session tracks the change and saves it on commit. Because the
' class derives from XPLiteObject, it has no optimistic-lock or deferred-deletion column:
' concurrent edits are not detected, and Delete removes the row. No property computes another, so
' every amount holds whatever the caller assigns.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' No Persistent attributes rename anything, so the table name is the class name and each column
''' name is the property name. Renaming a property therefore changes the column it maps to.
''' </summary>
Public Class TRCS
    Inherits XPLiteObject

    ''' <summary>
    ''' XPO calls this constructor with a session when it loads rows. Code creating a new record
    ''' must pass the session that will save it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This runs only for objects created in code, never for objects loaded from the database. It
    ''' sets nothing, so a new record starts with type defaults: Guid.Empty, 0 and Nothing.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' The reference is stored as a bare Guid with no Association, so XPO does not load the related
    ''' object; an unassigned reference reads as Guid.Empty.
    ''' </summary>
    Private fTRNR_ID As Guid
    Public Property TRNR_ID As Guid
        Get
            Return fTRNR_ID
        End Get
        Set(ByVal value As Guid)
            ' The name string must equal the property name. SetPropertyValue uses it to raise the
            ' change notification and marks the object modified only when the new value differs
            ' from the stored one.
            SetPropertyValue("TRNR_ID", fTRNR_ID, value)
        End Set
    End Property

    Private fTRCS_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate the Guid for new objects, so callers need not assign it.
    ''' ColumnDbDefaultValue only adds NEWID() as the column default in the schema XPO creates,
    ''' which covers rows inserted without this column.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRCS_ID As System.Guid
        Get
            Return fTRCS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCS_ID", fTRCS_ID, value)
        End Set
    End Property

    Private fMTRL_ID As Guid
    Public Property MTRL_ID As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRL_ID", fMTRL_ID, value)
        End Set
    End Property

    Private fMTSD_ID As Guid
    Public Property MTSD_ID As Guid
        Get
            Return fMTSD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTSD_ID", fMTSD_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' The quantity and the amounts below are independent Decimal columns. Nothing here derives
    ''' gross, discount or net figures from one another, so whoever fills a record must keep them
    ''' consistent.
    ''' </summary>
    Private fTRCS_QNT As Decimal
    Public Property TRCS_QNT As Decimal
        Get
            Return fTRCS_QNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_QNT", fTRCS_QNT, value)
        End Set
    End Property

    Private fTRCS_VALUE As Decimal
    Public Property TRCS_VALUE As Decimal
        Get
            Return fTRCS_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_VALUE", fTRCS_VALUE, value)
        End Set
    End Property

    Private fTRCS_VALUE_PLUS As Decimal
    Public Property TRCS_VALUE_PLUS As Decimal
        Get
            Return fTRCS_VALUE_PLUS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_VALUE_PLUS", fTRCS_VALUE_PLUS, value)
        End Set
    End Property

    Private fTRCS_GVALUE As Decimal
    Public Property TRCS_GVALUE As Decimal
        Get
            Return fTRCS_GVALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_GVALUE", fTRCS_GVALUE, value)
        End Set
    End Property

    Private fTRCS_GVALUE_PLUS As Decimal
    Public Property TRCS_GVALUE_PLUS As Decimal
        Get
            Return fTRCS_GVALUE_PLUS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_GVALUE_PLUS", fTRCS_GVALUE_PLUS, value)
        End Set
    End Property

    Private fTRCS_DISCPRC As Decimal
    Public Property TRCS_DISCPRC As Decimal
        Get
            Return fTRCS_DISCPRC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_DISCPRC", fTRCS_DISCPRC, value)
        End Set
    End Property

    Private fTRCS_DISC As Decimal
    Public Property TRCS_DISC As Decimal
        Get
            Return fTRCS_DISC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_DISC", fTRCS_DISC, value)
        End Set
    End Property

    Private fTRCS_DISC_PLUS As Decimal
    Public Property TRCS_DISC_PLUS As Decimal
        Get
            Return fTRCS_DISC_PLUS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_DISC_PLUS", fTRCS_DISC_PLUS, value)
        End Set
    End Property

    Private fTRCS_NVALUE As Decimal
    Public Property TRCS_NVALUE As Decimal
        Get
            Return fTRCS_NVALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_NVALUE", fTRCS_NVALUE, value)
        End Set
    End Property

    Private fTRCS_NVALUE_PLUS As Decimal
    Public Property TRCS_NVALUE_PLUS As Decimal
        Get
            Return fTRCS_NVALUE_PLUS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_NVALUE_PLUS", fTRCS_NVALUE_PLUS, value)
        End Set
    End Property

    Private fTRCS_REMARKS As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, which gives a max-length text column instead of the
    ''' 100-character default used for strings without a Size attribute.
    ''' </summary>
    <Size(-1)>
    Public Property TRCS_REMARKS As [String]
        Get
            Return fTRCS_REMARKS
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRCS_REMARKS", fTRCS_REMARKS, value)
        End Set
    End Property

    ''' <summary>
    ''' The three SAM and three SVL slots are plain Decimal columns with no behaviour attached here.
    ''' </summary>
    Private fTRCS_SAM1 As Decimal
    Public Property TRCS_SAM1 As Decimal
        Get
            Return fTRCS_SAM1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SAM1", fTRCS_SAM1, value)
        End Set
    End Property

    Private fTRCS_SAM2 As Decimal
    Public Property TRCS_SAM2 As Decimal
        Get
            Return fTRCS_SAM2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SAM2", fTRCS_SAM2, value)
        End Set
    End Property

    Private fTRCS_SAM3 As Decimal
    Public Property TRCS_SAM3 As Decimal
        Get
            Return fTRCS_SAM3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SAM3", fTRCS_SAM3, value)
        End Set
    End Property

    Private fTRCS_SVL1 As Decimal
    Public Property TRCS_SVL1 As Decimal
        Get
            Return fTRCS_SVL1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SVL1", fTRCS_SVL1, value)
        End Set
    End Property

    Private fTRCS_SVL2 As Decimal
    Public Property TRCS_SVL2 As Decimal
        Get
            Return fTRCS_SVL2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SVL2", fTRCS_SVL2, value)
        End Set
    End Property

    Private fTRCS_SVL3 As Decimal
    Public Property TRCS_SVL3 As Decimal
        Get
            Return fTRCS_SVL3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_SVL3", fTRCS_SVL3, value)
        End Set
    End Property

    Private fTRCS_FPA As Decimal
    Public Property TRCS_FPA As Decimal
        Get
            Return fTRCS_FPA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCS_FPA", fTRCS_FPA, value)
        End Set
    End Property

    Private fTRCS_BC As String
    ''' <summary>
    ''' This column has the same unlimited size as TRCS_REMARKS, so long values are not cut to a
    ''' fixed column length.
    ''' </summary>
    <Size(-1)>
    Public Property TRCS_BC As [String]
        Get
            Return fTRCS_BC
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRCS_BC", fTRCS_BC, value)
        End Set
    End Property

End Class
