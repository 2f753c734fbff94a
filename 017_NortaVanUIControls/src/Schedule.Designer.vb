<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Schedule
    Inherits DevExpress.XtraScheduler.SchedulerControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Schedule
        '
        Me.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
        Me.AllowDrop = False
        Me.OptionsBehavior.ClientTimeZoneId = "GMT Standard Time"
        Me.Start = New Date(2018, 12, 31, 0, 0, 0, 0)
        Me.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.Views.FullWeekView.TimeRulers.Add(TimeRuler2)
        Me.Views.WorkWeekView.TimeRulers.Add(TimeRuler3)
        Me.Views.WorkWeekView.VisibleTime = New DevExpress.XtraScheduler.TimeOfDayInterval(System.TimeSpan.Parse("06:00:00"), System.TimeSpan.Parse("1.00:00:00"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
