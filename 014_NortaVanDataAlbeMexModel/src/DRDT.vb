' Persists one timed entry that belongs to a DROM row through a copied DROM_ID Guid. The entry
' holds a day number, a from and a to DateTime, and remarks of up to 150 characters. The link is a
' plain value, not an XPO association, so XPO neither loads the DROM object nor checks that the
' key exists. As an XPLiteObject it has no optimistic-lock column, and a delete removes the row.
Imports DevExpress.Xpo
Public Class DRDT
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
    Private fDROM_ID As Guid
    Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROM_ID),fDROM_ID, value)
        End Set
    End Property

    Private fDRDT_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate the Guid on save, and newid() gives rows inserted outside XPO a
    ''' key as well.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property DRDT_ID As Guid
        Get
            Return fDRDT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRDT_ID), fDRDT_ID, value)
        End Set
    End Property

    Private fDRDT_REMARKS As String
    <Size(150)>
    Property DRDT_REMARKS As String
        Get
            Return fDRDT_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRDT_REMARKS),fDRDT_REMARKS, value)
        End Set
    End Property

    Private fDRDT_DAY As Integer
    ''' <summary>
    ''' Stored as a plain Integer with no range check, so any value assigned is saved as given.
    ''' </summary>
    Public Property DRDT_DAY As Integer
        Get
            Return fDRDT_DAY
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(DRDT_DAY),fDRDT_DAY, value)
        End Set
    End Property
    Private fDRDT_TIME_FROM As DateTime
    Property DRDT_TIME_FROM As DateTime
        Get
            Return fDRDT_TIME_FROM
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DRDT_TIME_FROM),fDRDT_TIME_FROM, value)
        End Set
    End Property
    Private fDRDT_TIME_TO As DateTime
    Property DRDT_TIME_TO As DateTime
        Get
            Return fDRDT_TIME_TO
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRDT_TIME_TO), fDRDT_TIME_TO, value)
        End Set
    End Property
End Class
