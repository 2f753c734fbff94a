' Maps one persisted record to a table through DevExpress XPO. The record has a generated Guid
' key, a description, an enabled flag, a 200-character location, an unlimited polygon text and a
' 50-character colour. Every setter goes through SetPropertyValue, so the session tracks the
' change and writes it on commit. DROM rows refer to this record by storing its key in their own
' DRCT_ID.
Imports DevExpress.Xpo

''' <summary>
''' XPLiteObject adds no optimistic-lock column and no deferred deletion. A delete removes the row
''' at once, and concurrent saves are not checked against each other.
''' </summary>
Public Class DRCT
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
    Private fDRCT_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid itself when the object is first saved.
    ''' </summary>
    <Key(True)>
    Property DRCT_ID As Guid
        Get
            Return fDRCT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRCT_ID),fDRCT_ID,value)
        End Set
    End Property
    Private fDRCT_DESC As String
    Property DRCT_DESC As String
        Get
            Return fDRCT_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRCT_DESC),fDRCT_DESC,value)
        End Set
    End Property
    Private fDRCT_ENABLED As Boolean
    Property DRCT_ENABLED As Boolean
        Get
            Return fDRCT_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DRCT_ENABLED),fDRCT_ENABLED,value)
        End Set
    End Property
    Private fDRCT_LOCATION As String
    <Size(200)>
    Property DRCT_LOCATION As String
        Get
            Return fDRCT_LOCATION
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRCT_LOCATION),fDRCT_LOCATION,value)
        End Set
    End Property
    Private fDRCT_POLYGON As String
    ''' <summary>
    ''' Size(-1) maps to an unlimited-length column, so polygon text of any length fits.
    ''' </summary>
    <Size(-1)>
    Property DRCT_POLYGON As String
        Get
            Return fDRCT_POLYGON
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRCT_POLYGON),fDRCT_POLYGON,value)
        End Set
    End Property
    Private fDRCT_COLOR As String
    <Size(50)>
    Property DRCT_COLOR As String
        Get
            Return fDRCT_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRCT_COLOR),fDRCT_COLOR,value)
        End Set
    End Property
End Class
