' Maps one row of the XPO table STGS, whose generated Guid key is the value STGR rows hold in
' STGS_ID, and which itself holds a Guid under the name CNT_ID, the same name used on SMMD and SZ.
' A code, a description and an active flag make up the rest of the row. As an XPLiteObject it has
' no lock or deferred-deletion columns.
Imports DevExpress.Xpo

Public Class STGS
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fCNT_ID As Guid
    Private fSTGS_ID As Guid
    Private fSTGS_CODE As String
    Private fSTGS_GRDESC As String
    Private fSTGS_ACTIVE As Boolean

    ''' <summary>
    ''' Plain Guid column that holds Guid.Empty until assigned and is not tied to any loaded object.
    ''' </summary>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property STGS_ID As Guid
        Get
            Return fSTGS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STGS_ID", fSTGS_ID, value)
        End Set
    End Property
    <Size(50)>
    Public Property STGS_CODE As String
        Get
            Return fSTGS_CODE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGS_CODE", fSTGS_CODE, value)
        End Set
    End Property
    ''' <summary>
    ''' With no Size attribute, the length falls back to XPO's default of 100.
    ''' </summary>
    Public Property STGS_GRDESC As String
        Get
            Return fSTGS_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGS_GRDESC", fSTGS_GRDESC, value)
        End Set
    End Property
    Public Property STGS_ACTIVE As Boolean
        Get
            Return fSTGS_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("STGS_ACTIVE", fSTGS_ACTIVE, value)
        End Set
    End Property
End Class
