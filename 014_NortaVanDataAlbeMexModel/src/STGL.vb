' Maps one row of the XPO table STGL with a generated Guid key, a Guid named after STGR's key, a
' code, a description, an active flag and a Short order. It derives from XPCustomObject, but
' OptimisticLocking(False) drops the lock column, so concurrent saves overwrite each other without
' a conflict check, while deferred deletion still applies.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class STGL
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fSTGR_ID As Guid
    Private fSTGL_ID As Guid
    Private fSTGL_CODE As String
    Private fSTGL_GRDESC As String
    Private fSTGL_ACTIVE As Boolean
    Private fSTGL_ORDER As Short

    ''' <summary>
    ''' Plain Guid matching STGR.STGR_ID by name and type; no association is declared, so XPO
    ''' neither loads nor checks that STGR row.
    ''' </summary>
    Public Property STGR_ID As Guid
        Get
            Return fSTGR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STGR_ID", fSTGR_ID, value)
        End Set
    End Property
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property STGL_ID As Guid
        Get
            Return fSTGL_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STGL_ID", fSTGL_ID, value)
        End Set
    End Property
    <Size(50)>
    Public Property STGL_CODE As String
        Get
            Return fSTGL_CODE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGL_CODE", fSTGL_CODE, value)
        End Set
    End Property
    ''' <summary>
    ''' No Size attribute, so XPO uses its default string length of 100.
    ''' </summary>
    Public Property STGL_GRDESC As String
        Get
            Return fSTGL_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STGL_GRDESC", fSTGL_GRDESC, value)
        End Set
    End Property
    Public Property STGL_ACTIVE As Boolean
        Get
            Return fSTGL_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("STGL_ACTIVE", fSTGL_ACTIVE, value)
        End Set
    End Property
    Public Property STGL_ORDER As Short
        Get
            Return fSTGL_ORDER
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("STGL_ORDER", fSTGL_ORDER, value)
        End Set
    End Property
End Class
