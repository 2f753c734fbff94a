' Maps one RMDT row to XPO with a 150-character description, a 150-character RMDT_ICON string and
' a default flag. Setters only store values through SetPropertyValue.
Imports DevExpress.Xpo

Public Class RMDT
    Inherits XPLiteObject

    Private fRMDT_ID As Guid
    Private fRMDT_GRDESC As String
    Private fRMDT_ICON As String
    Private fRMDT_DEFAULT As Boolean

    <Key(True)><ColumnDbDefaultValue("(newid())")>
    Public Property RMDT_ID As Guid
        Get
            Return fRMDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("RMDT_ID", fRMDT_ID, value)
        End Set
    End Property

    <Size(150)>
    Public Property RMDT_GRDESC As String
        Get
            Return fRMDT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RMDT_GRDESC", fRMDT_GRDESC, value)
        End Set
    End Property

    ''' <summary>
    ''' RMDT_ICON is a string limited to 150 characters, unlike the Byte() icon of PRRT and the
    ''' unlimited icon strings of PAYT and PRFS.
    ''' </summary>
    <Size(150)>
    Public Property RMDT_ICON As String
        Get
            Return fRMDT_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RMDT_ICON", fRMDT_ICON, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing here keeps RMDT_DEFAULT true on only one row.
    ''' </summary>
    Public Property RMDT_DEFAULT As Boolean
        Get
            Return fRMDT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("RMDT_DEFAULT", fRMDT_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
