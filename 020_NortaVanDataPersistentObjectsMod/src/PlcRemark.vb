' Persists a Short PLC code in the "PlcRemarks" table, derived from Auxiliary. Its setter goes
' through SetPropertyValue under the property name, so the Session sees each change.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("PlcRemarks"), oTableCategorie(TableCategorie.FlowSheets, False, False)>
Public Class PlcRemark

    Inherits Auxiliary

    Private fPLC_CODE As Short
    Public Property PLC_CODE As Short
        Get
            Return fPLC_CODE
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("PLC_CODE", fPLC_CODE, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
