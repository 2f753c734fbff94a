' Persists a task entry in AppTasks as an Auxiliary subtype, adding no fields of its own.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("AppTasks")>
<oTableCategorie(NortaVan.Core.General.TableCategorie.AppTasks, False, False)>
Public Class AppTask
    Inherits Auxiliary

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
