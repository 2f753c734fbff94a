' Stores one PRMC row in XPO, joining a PRDT key to MTRC and MTRU Guids, with a default flag. The
' Guids are plain columns, so XPO neither loads PRDT nor prevents two PRMC rows from repeating the
' same PRDT_ID and MTRC_ID pair.
Imports DevExpress.Xpo
Public Class PRMC
    Inherits XPLiteObject

    Private fPRMC_ID As Guid
    Private fPRDT_ID As Guid
    Private fMTRC_ID As Guid
    Private fMTRU_ID As Guid
    Private fPRMC_DEFAULT As Boolean

    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PRMC_ID As Guid
        Get
            Return fPRMC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRMC_ID", fPRMC_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' PRDT_ID holds a value of PRDT's key type. Deleting that PRDT, which by default only marks it
    ''' with GCRecord, leaves this row still pointing at it.
    ''' </summary>
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("MTRC_ID", fMTRC_ID, value)
        End Set
    End Property

    Public Property MTRU_ID As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("MTRU_ID", fMTRU_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing here keeps PRMC_DEFAULT true on only one row per PRDT_ID.
    ''' </summary>
    Public Property PRMC_DEFAULT As Boolean
        Get
            Return fPRMC_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRMC_DEFAULT", fPRMC_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
