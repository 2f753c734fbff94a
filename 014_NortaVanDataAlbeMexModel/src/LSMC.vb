' Maps one row per MachineID string, tying it to a Guid CNT_ID and adding unlimited-text remarks
' and an LSMC_CD date. Setters go through SetPropertyValue so the owning Session tracks changes.
Imports DevExpress.Xpo

Public Class LSMC
    Inherits XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '------------------------------------
    Private fCNT_ID As Guid
    ''' <summary>
    ''' Plain Guid column, not an XPO association, so several MachineID rows may share one CNT_ID.
    ''' </summary>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    '------------------------------------
    Private fMachineID As String
    ''' <summary>
    ''' String key with no generation: callers set MachineID before saving, and a second object with
    ''' the same value collides with the existing row.
    ''' </summary>
    <Key()>
    Public Property MachineID As String
        Get
            Return fMachineID
        End Get
        Set(value As String)
            SetPropertyValue("MachineID", fMachineID, value)
        End Set
    End Property
    '------------------------------------
    Private fLSMC_REMARKS As String
    <Size(-1)>
    Public Property LSMC_REMARKS As String
        Get
            Return fLSMC_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue("LSMC_REMARKS", fLSMC_REMARKS, value)
        End Set
    End Property
    '------------------------------------
    Private fLSMC_CD As Date
    Public Property LSMC_CD As Date
        Get
            Return fLSMC_CD
        End Get
        Set(value As Date)
            SetPropertyValue("LSMC_CD", fLSMC_CD, value)
        End Set
    End Property
    '------------------------------------

End Class
