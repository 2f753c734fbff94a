' Persists a record identified by a generated Guid, holding related ids, a code of up to 50
' characters, two decimal amounts and a number kept as Long. It derives from XPLiteObject, so it
' has no lock column and deletions are physical. All setters report changes through
' SetPropertyValue for the owning session to save.
Imports DevExpress.Xpo

Public Class MTCD
    Inherits XPLiteObject

    Private fMTCD_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid key, so callers need not assign MTCD_ID before saving.
    ''' </summary>
    <Key(True)> Public Property MTCD_ID As Guid
        Get
            Return fMTCD_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTCD_ID", fMTCD_ID, Value)
        End Set
    End Property

    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, Value)
        End Set
    End Property

    Private fMTRL_ID As Guid
    Public Property MTRL_ID As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRL_ID", fMTRL_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' This column is Integer here, while MBNC keeps a column of the same name as Guid.
    ''' </summary>
    Private fCLRM_ID As Integer
    Public Property CLRM_ID As Integer
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("CLRM_ID", fCLRM_ID, Value)
        End Set
    End Property

    Private fMTCD_SP As Decimal
    Public Property MTCD_SP As Decimal
        Get
            Return fMTCD_SP
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTCD_SP", fMTCD_SP, Value)
        End Set
    End Property

    Private fMTCD_CODE As String
    ''' <summary>
    ''' Size(50) sets the column length. The setter does not check length, so limiting input is up
    ''' to callers.
    ''' </summary>
    <Size(50)> Public Property MTCD_CODE As String
        Get
            Return fMTCD_CODE
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MTCD_CODE", fMTCD_CODE, Value)
        End Set
    End Property

    Private fMTCD_PRICE As Decimal
    Public Property MTCD_PRICE As Decimal
        Get
            Return fMTCD_PRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTCD_PRICE", fMTCD_PRICE, Value)
        End Set
    End Property

    Private fMTCD_EAN13 As Long
    ''' <summary>
    ''' A 13-digit value fits easily in Long, whose maximum has 19 digits. Because it is stored as a
    ''' number, leading zeros are not kept: a value beginning with 0 reads back with 12 digits, so
    ''' padding back to 13 is up to callers.
    ''' </summary>
    Public Property MTCD_EAN13 As Long
        Get
            Return fMTCD_EAN13
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue("MTCD_EAN13", fMTCD_EAN13, Value)
        End Set
    End Property

    Private fSZS_ID As Integer
    Public Property SZS_ID As Integer
        Get
            Return fSZS_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("SZS_ID", fSZS_ID, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
