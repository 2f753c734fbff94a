' Maps one row of the XPO table STGR, made up of a generated Guid key, a Guid named like STGS's
' key, a 50-character code, a description and an active flag; STGL rows carry this key in their
' own STGR_ID. As an XPLiteObject it has no lock or deferred-deletion columns, so a delete removes
' the row directly.
Imports DevExpress.Xpo

Public Class STGR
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

    Private fSTGS_ID As Guid
    Private fSTGR_ID As Guid
    Private fSTGR_CODE As String
    Private fSTGR_GRDESC As String
    Private fSTGR_ACTIVE As Boolean

    ''' <summary>
    ''' Plain Guid, not an association, so nothing here ensures an STGS row with that key exists.
    ''' </summary>
    Public Property STGS_ID As Guid
        Get
            Return fSTGS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STGS_ID", fSTGS_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Generated by XPO; the newid() default only matters for rows written without this column.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property STGR_ID As Guid
        Get
            Return fSTGR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STGR_ID", fSTGR_ID, value)
        End Set
    End Property
    <Size(50)>
    Public Property STGR_CODE As String
        Get
            Return fSTGR_CODE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGR_CODE", fSTGR_CODE, value)
        End Set
    End Property
    ''' <summary>
    ''' No Size attribute, so XPO's default string size of 100 applies.
    ''' </summary>
    Public Property STGR_GRDESC As String
        Get
            Return fSTGR_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGR_GRDESC", fSTGR_GRDESC, value)
        End Set
    End Property
    Public Property STGR_ACTIVE As Boolean
        Get
            Return fSTGR_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("STGR_ACTIVE", fSTGR_ACTIVE, value)
        End Set
    End Property
End Class
