' Scheduler strings come from the XtraScheduler resource set, keyed by the SchedulerStringId name,
' with a fixed error text when the lookup throws.
Imports DevExpress.XtraScheduler.Localization
Imports NortaVan.Core
Public Class oSchedulerLocalizer
    Inherits SchedulerLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As SchedulerStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraScheduler.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function
End Class
''' <summary>
''' Passes every scheduler extension string straight to the base localizer, so these strings keep
''' their built-in texts.
''' </summary>
Public Class CustomSchedulerControlLocalizer
    Inherits SchedulerExtensionsLocalizer
    Public Overrides Function GetLocalizedString(id As SchedulerExtensionsStringId) As String
        Return MyBase.GetLocalizedString(id)
    End Function

End Class
