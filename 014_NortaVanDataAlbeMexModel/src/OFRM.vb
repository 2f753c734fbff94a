' Stores one OFRM row in XPO, holding a single unlimited-length text.
Imports DevExpress.Xpo

Public Class OFRM
    Inherits XPLiteObject

    Private fOFRM_ID As Guid
    Private fOFRM_TXT As String

    ''' <summary>
    ''' XPO generates the key on save. The newid() default is only placed on the column when XPO
    ''' creates it, and it serves inserts that leave the column out.
    ''' </summary>
    <Key(True)> <ColumnDbDefaultValue("(newid())")>
    Public Property OFRM_ID As Guid
        Get
            Return fOFRM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFRM_ID", fOFRM_ID, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFRM_TXT As String
        Get
            Return fOFRM_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFRM_TXT", fOFRM_TXT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
