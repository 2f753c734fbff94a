Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' A log row of the AlgoBox terminal (a table of the schema).
''' </summary>
<Persistent("AlgoBoxLogs")>
Public Class AlgoBoxLog
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

End Class
