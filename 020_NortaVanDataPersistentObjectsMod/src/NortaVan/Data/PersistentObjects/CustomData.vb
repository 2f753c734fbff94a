' Holds one record of text fields (a key, title, items, coordinates, address, phones, remark,
' color and a sort number) as an XPO object created on a caller's Session. The first five
' properties set their values through SetPropertyValue, so XPO change notification fires for them.
' The remaining properties write their fields directly and raise none.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Interfaces

Namespace Global.NortaVan.Data.PersistentObjects
''' <summary>
''' NonPersistent stops XPO from mapping a database table to this class, so its values are held only
''' in the object itself.
''' </summary>
<NonPersistent()> _
Public Class CustomData
    Inherits XPCustomObject

    Private fOID As String
    Private fTitle As String
    Private fItems As String
    ''' <summary>
    ''' Lat and Lon are plain strings, so no parsing or range check happens here and callers must
    ''' convert them.
    ''' </summary>
    Private fLat As String
    Private fLon As String
    Private m_Address As String
    Private m_AreaCode As String
    Private m_Region As String
    Private m_HomePhone As String
    Private m_WorkPhone As String
    Private m_MobilePhone As String
    Private m_OtherPhone As String
    Private m_CustomRem As String
    Private m_Color As String
    Private m_Sort As Int16

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Key makes OID the identity XPO uses for this object, and the caller must supply the value.
    ''' </summary>
    <Key()> _
    Public Property OID As String
        Get
            Return fOID
        End Get
        Set(value As String)
            ' SetPropertyValue updates the field by reference and raises the change notification
            ' only when the value actually differs.
            SetPropertyValue(Of String)("OID", fOID, value)
        End Set
    End Property

    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Title", fTitle, value)
        End Set
    End Property

    Public Property Items As String
        Get
            Return fItems
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Items", fItems, value)
        End Set
    End Property

    Public Property Lat As String
        Get
            Return fLat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Lat", fLat, value)
        End Set
    End Property

    Public Property Lon As String
        Get
            Return fLon
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Lon", fLon, value)
        End Set
    End Property

    ''' <summary>
    ''' This setter and every one below it assigns the field directly, so edits raise no change
    ''' event.
    ''' </summary>
    Public Property Address As String
        Get
            Return m_Address
        End Get
        Set(value As String)
            m_Address = value
        End Set
    End Property

    Public Property AreaCode As String
        Get
            Return m_AreaCode
        End Get
        Set(value As String)
            m_AreaCode = value
        End Set
    End Property

    Public Property Region As String
        Get
            Return m_Region
        End Get
        Set(value As String)
            m_Region = value
        End Set
    End Property

    Public Property HomePhone As String
        Get
            Return m_HomePhone
        End Get
        Set(value As String)
            m_HomePhone = value
        End Set
    End Property

    Public Property WorkPhone As String
        Get
            Return m_WorkPhone
        End Get
        Set(value As String)
            m_WorkPhone = value
        End Set
    End Property

    Public Property MobilePhone As String
        Get
            Return m_MobilePhone
        End Get
        Set(value As String)
            m_MobilePhone = value
        End Set
    End Property

    Public Property OtherPhone As String
        Get
            Return m_OtherPhone
        End Get
        Set(value As String)
            m_OtherPhone = value
        End Set
    End Property

    Public Property CustomRem As String
        Get
            Return m_CustomRem
        End Get
        Set(value As String)
            m_CustomRem = value
        End Set
    End Property

    Public Property Color As String
        Get
            Return m_Color
        End Get
        Set(value As String)
            m_Color = value
        End Set
    End Property

    ''' <summary>
    ''' Int16 limits Sort to -32768 through 32767, so a larger Integer fails with an overflow when
    ''' it is converted.
    ''' </summary>
    Public Property Sort As Int16
        Get
            Return m_Sort
        End Get
        Set(value As Int16)
            m_Sort = value
        End Set
    End Property

End Class
End Namespace
