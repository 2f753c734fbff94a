' Maps one PAYM row to XPO with a 50-character description, a Guid named after PAYT's key and an
' Integer PAYM_COUNT. The PAYT_ID link is a plain Guid, so XPO neither loads nor checks the PAYT
' row.
Imports DevExpress.Xpo

Public Class PAYM
    Inherits XPLiteObject

    Private fPAYM_ID As Guid
    Private fPAYM_GRDESC As String
    Private fPAYT_ID As Guid
    ''' <summary>
    ''' PAYM_COUNT is an Integer, so it starts at 0, and nothing here rejects negative values.
    ''' </summary>
    Private fPAYM_COUNT As Integer

    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PAYM_ID As Guid
        Get
            Return fPAYM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PAYM_ID", fPAYM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(50) fixes the column width when XPO creates it; nothing here trims longer text.
    ''' </summary>
    <Size(50)>
    Public Property PAYM_GRDESC As String
        Get
            Return fPAYM_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PAYM_GRDESC", fPAYM_GRDESC, value)
        End Set
    End Property

    Public Property PAYT_ID As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property

    Public Property PAYM_COUNT As Integer
        Get
            Return fPAYM_COUNT
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PAYM_COUNT", fPAYM_COUNT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
