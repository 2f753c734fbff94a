Imports DevExpress.Xpo
''' <summary>
''' An XPLiteObject, so Delete removes the row outright.
''' </summary>
Public Class EMPC
    Inherits XPLiteObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fEMPC_ID As Guid
    ''' <summary>
    ''' XPO assigns the key itself, so the newid() default only matters outside XPO.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property EMPC_ID As Guid
        Get
            Return fEMPC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(EMPC_ID), fEMPC_ID, value)
        End Set
    End Property
    Private fEMPC_GRDESC As String
    <Size(150)>
    Property EMPC_GRDESC As String
        Get
            Return fEMPC_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EMPC_GRDESC),fEMPC_GRDESC,value)
        End Set
    End Property
    Private fEMPC_ICON As String
    ''' <summary>
    ''' A string of up to 150 characters, not image data like DROT_ICON.
    ''' </summary>
    <Size(150)>
    Property EMPC_ICON As String
        Get
            Return fEMPC_ICON
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EMPC_ICON),fEMPC_ICON,value)
        End Set
    End Property
End Class
