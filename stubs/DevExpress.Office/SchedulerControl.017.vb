' Stand-in for the scheduler's batch update: the list is redrawn once, when the last EndUpdate comes.
Namespace DevExpress.XtraScheduler

    Partial Public Class SchedulerControl
        Private _updateCount As Integer

        Public Sub BeginUpdate()
            _updateCount += 1
            List.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            If _updateCount = 0 Then Return
            _updateCount -= 1
            List.EndUpdate()
            If _updateCount = 0 Then Fill()
        End Sub
    End Class

End Namespace
