<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecurrence
    Inherits DevExpress.XtraScheduler.UI.AppointmentRecurrenceForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecurrence))
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition10 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.chkMinutely = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkHourly = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.edtRangeStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtRangeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtRangeEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtRangeEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtEndTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinRangeOccurrencesCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEndByDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDaily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWeekly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonthly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYearly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEndAfterNumberOfOccurrences.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtTimeZone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRecurrencePattern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAptTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutItemTimeZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRecurrenceRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.recurrenceNavigationFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.recurrenceNavigationFrame.SuspendLayout()
        Me.navigationPage2.SuspendLayout()
        Me.navigationPage3.SuspendLayout()
        Me.navigationPage4.SuspendLayout()
        CType(Me.layoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.simpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinutely.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHourly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.ImageOptions.SvgImage = CType(resources.GetObject("btnOk.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOk.Location = New System.Drawing.Point(390, 465)
        Me.btnOk.Size = New System.Drawing.Size(104, 38)
        Me.btnOk.Text = "Αποθήκευση"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.SvgImage = CType(resources.GetObject("btnCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancel.Location = New System.Drawing.Point(504, 465)
        Me.btnCancel.Size = New System.Drawing.Size(89, 38)
        Me.btnCancel.Text = "Ακύρωση"
        '
        'btnRemoveRecurrence
        '
        Me.btnRemoveRecurrence.ImageOptions.SvgImage = CType(resources.GetObject("btnRemoveRecurrence.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemoveRecurrence.Location = New System.Drawing.Point(12, 465)
        Me.btnRemoveRecurrence.Size = New System.Drawing.Size(153, 38)
        Me.btnRemoveRecurrence.Text = "Αφαίρεση επανάληψης"
        '
        'lblRangeStart
        '
        Me.lblRangeStart.Location = New System.Drawing.Point(24, 365)
        Me.lblRangeStart.Size = New System.Drawing.Size(35, 13)
        Me.lblRangeStart.Text = "Εναρξη"
        '
        'edtRangeStart
        '
        Me.edtRangeStart.EditValue = New Date(CType(0, Long))
        Me.edtRangeStart.Location = New System.Drawing.Point(63, 362)
        '
        'lblRangeOccurrencesCount
        '
        Me.lblRangeOccurrencesCount.Location = New System.Drawing.Point(348, 389)
        Me.lblRangeOccurrencesCount.Size = New System.Drawing.Size(61, 13)
        Me.lblRangeOccurrencesCount.Text = "επαναλήψεις"
        '
        'edtRangeEnd
        '
        Me.edtRangeEnd.EditValue = New Date(CType(0, Long))
        Me.edtRangeEnd.Location = New System.Drawing.Point(298, 362)
        Me.edtRangeEnd.Size = New System.Drawing.Size(111, 20)
        '
        'edtStartTime
        '
        Me.edtStartTime.EditValue = New Date(CType(0, Long))
        Me.edtStartTime.Location = New System.Drawing.Point(68, 44)
        '
        'lblStart
        '
        Me.lblStart.Size = New System.Drawing.Size(35, 13)
        Me.lblStart.Text = "Εναρξη"
        '
        'lblEnd
        '
        Me.lblEnd.Size = New System.Drawing.Size(24, 13)
        Me.lblEnd.Text = "Λήξη"
        '
        'edtEndTime
        '
        Me.edtEndTime.EditValue = New Date(1, 1, 1, 0, 30, 0, 0)
        Me.edtEndTime.Location = New System.Drawing.Point(68, 68)
        '
        'spinRangeOccurrencesCount
        '
        Me.spinRangeOccurrencesCount.Location = New System.Drawing.Point(298, 386)
        Me.spinRangeOccurrencesCount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spinRangeOccurrencesCount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spinRangeOccurrencesCount.Properties.Mask.EditMask = "N00"
        '
        'weeklyRecurrenceControl1
        '
        Me.weeklyRecurrenceControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.weeklyRecurrenceControl1.Appearance.Options.UseBackColor = True
        Me.weeklyRecurrenceControl1.Size = New System.Drawing.Size(449, 138)
        '
        'monthlyRecurrenceControl1
        '
        Me.monthlyRecurrenceControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.monthlyRecurrenceControl1.Appearance.Options.UseBackColor = True
        Me.monthlyRecurrenceControl1.Size = New System.Drawing.Size(449, 138)
        '
        'yearlyRecurrenceControl1
        '
        Me.yearlyRecurrenceControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.yearlyRecurrenceControl1.Appearance.Options.UseBackColor = True
        Me.yearlyRecurrenceControl1.Size = New System.Drawing.Size(449, 138)
        '
        'lblDuration
        '
        Me.lblDuration.Size = New System.Drawing.Size(40, 13)
        Me.lblDuration.Text = "Διάρκεια"
        '
        'cbDuration
        '
        Me.cbDuration.Location = New System.Drawing.Point(68, 92)
        '
        'chkNoEndDate
        '
        Me.chkNoEndDate.Location = New System.Drawing.Point(195, 410)
        Me.chkNoEndDate.Properties.Caption = "Χωρίς λήξη"
        Me.chkNoEndDate.Size = New System.Drawing.Size(75, 19)
        '
        'chkEndByDate
        '
        Me.chkEndByDate.Location = New System.Drawing.Point(195, 362)
        Me.chkEndByDate.Properties.Caption = "Λήξη στις :"
        Me.chkEndByDate.Size = New System.Drawing.Size(74, 19)
        '
        'chkDaily
        '
        Me.chkDaily.Location = New System.Drawing.Point(24, 216)
        Me.chkDaily.Properties.Caption = "Ημερήσια"
        Me.chkDaily.Size = New System.Drawing.Size(66, 19)
        '
        'chkWeekly
        '
        Me.chkWeekly.Location = New System.Drawing.Point(24, 239)
        Me.chkWeekly.Properties.Caption = "Εβδομαδιαία"
        Me.chkWeekly.Size = New System.Drawing.Size(80, 19)
        '
        'chkMonthly
        '
        Me.chkMonthly.Location = New System.Drawing.Point(24, 262)
        Me.chkMonthly.Properties.Caption = "Μηνιαία"
        Me.chkMonthly.Size = New System.Drawing.Size(58, 19)
        '
        'chkYearly
        '
        Me.chkYearly.Location = New System.Drawing.Point(24, 285)
        Me.chkYearly.Properties.Caption = "Ετήσια"
        Me.chkYearly.Size = New System.Drawing.Size(53, 19)
        '
        'chkEndAfterNumberOfOccurrences
        '
        Me.chkEndAfterNumberOfOccurrences.Location = New System.Drawing.Point(195, 386)
        Me.chkEndAfterNumberOfOccurrences.Properties.Caption = "Λήξη μετά από :"
        Me.chkEndAfterNumberOfOccurrences.Size = New System.Drawing.Size(99, 19)
        '
        'edtTimeZone
        '
        Me.edtTimeZone.Location = New System.Drawing.Point(188, 44)
        '
        'layoutControl1
        '
        Me.layoutControl1.Controls.Add(Me.chkMinutely)
        Me.layoutControl1.Controls.Add(Me.chkHourly)
        Me.layoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1064, 165, 650, 775)
        Me.layoutControl1.Size = New System.Drawing.Size(605, 515)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkHourly, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkMinutely, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkYearly, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkMonthly, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkDaily, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkWeekly, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.lblStart, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.lblEnd, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.lblDuration, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.edtEndTime, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.edtStartTime, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkEndByDate, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.cbDuration, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkEndAfterNumberOfOccurrences, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.edtTimeZone, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.chkNoEndDate, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.lblRangeStart, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.lblRangeOccurrencesCount, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.edtRangeStart, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.edtRangeEnd, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.spinRangeOccurrencesCount, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.recurrenceNavigationFrame, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btnOk, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btnRemoveRecurrence, 0)
        '
        'Root
        '
        Me.Root.Size = New System.Drawing.Size(605, 515)
        '
        'emptySpaceItem1
        '
        Me.emptySpaceItem1.Location = New System.Drawing.Point(0, 443)
        Me.emptySpaceItem1.Size = New System.Drawing.Size(585, 10)
        '
        'grpRecurrencePattern
        '
        Me.grpRecurrencePattern.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem24})
        Me.grpRecurrencePattern.Size = New System.Drawing.Size(585, 192)
        Me.grpRecurrencePattern.Text = "Τύπος επανάληψης"
        '
        'layoutControlItem1
        '
        Me.layoutControlItem1.Location = New System.Drawing.Point(0, 46)
        Me.layoutControlItem1.Size = New System.Drawing.Size(82, 23)
        '
        'layoutControlItem3
        '
        Me.layoutControlItem3.Location = New System.Drawing.Point(0, 92)
        Me.layoutControlItem3.Size = New System.Drawing.Size(82, 23)
        '
        'layoutControlItem2
        '
        Me.layoutControlItem2.Location = New System.Drawing.Point(0, 115)
        Me.layoutControlItem2.Size = New System.Drawing.Size(82, 23)
        '
        'layoutControlItem4
        '
        Me.layoutControlItem4.Location = New System.Drawing.Point(0, 69)
        Me.layoutControlItem4.Size = New System.Drawing.Size(82, 23)
        '
        'grpAptTime
        '
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition1.Width = 44.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 120.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 200.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition4.Width = 197.0R
        Me.grpAptTime.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 24.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 24.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 24.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.grpAptTime.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3})
        Me.grpAptTime.Size = New System.Drawing.Size(585, 126)
        Me.grpAptTime.Text = "Χρόνος εκτέλεσης"
        '
        'layoutControlItem9
        '
        Me.layoutControlItem9.Size = New System.Drawing.Size(44, 24)
        '
        'layoutControlItem18
        '
        Me.layoutControlItem18.Location = New System.Drawing.Point(44, 48)
        Me.layoutControlItem18.OptionsTableLayoutItem.ColumnIndex = 1
        Me.layoutControlItem18.OptionsTableLayoutItem.RowIndex = 2
        '
        'layoutControlItem17
        '
        Me.layoutControlItem17.Location = New System.Drawing.Point(44, 0)
        Me.layoutControlItem17.OptionsTableLayoutItem.ColumnIndex = 1
        '
        'layoutControlItem11
        '
        Me.layoutControlItem11.OptionsTableLayoutItem.RowIndex = 2
        Me.layoutControlItem11.Size = New System.Drawing.Size(44, 24)
        '
        'layoutItemTimeZone
        '
        Me.layoutItemTimeZone.Location = New System.Drawing.Point(164, 0)
        Me.layoutItemTimeZone.OptionsTableLayoutItem.ColumnIndex = 2
        '
        'layoutControlItem12
        '
        Me.layoutControlItem12.Location = New System.Drawing.Point(44, 24)
        Me.layoutControlItem12.OptionsTableLayoutItem.ColumnIndex = 1
        Me.layoutControlItem12.OptionsTableLayoutItem.RowIndex = 1
        '
        'layoutControlItem10
        '
        Me.layoutControlItem10.OptionsTableLayoutItem.RowIndex = 1
        Me.layoutControlItem10.Size = New System.Drawing.Size(44, 24)
        '
        'grpRecurrenceRange
        '
        Me.grpRecurrenceRange.Location = New System.Drawing.Point(0, 318)
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition5.Width = 39.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition6.Width = 120.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition7.Width = 115.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition8.Width = 50.0R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition9.Width = 65.0R
        ColumnDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition10.Width = 100.0R
        Me.grpRecurrenceRange.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition5, ColumnDefinition6, ColumnDefinition7, ColumnDefinition8, ColumnDefinition9, ColumnDefinition10})
        RowDefinition4.Height = 24.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 24.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 23.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.grpRecurrenceRange.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition4, RowDefinition5, RowDefinition6})
        Me.grpRecurrenceRange.Size = New System.Drawing.Size(585, 125)
        Me.grpRecurrenceRange.Text = "Διάρκεια επανάληψης"
        '
        'layoutControlItem14
        '
        Me.layoutControlItem14.Location = New System.Drawing.Point(159, 0)
        Me.layoutControlItem14.OptionsTableLayoutItem.ColumnIndex = 2
        Me.layoutControlItem14.Size = New System.Drawing.Size(115, 24)
        '
        'layoutControlItem15
        '
        Me.layoutControlItem15.Location = New System.Drawing.Point(159, 24)
        Me.layoutControlItem15.OptionsTableLayoutItem.ColumnIndex = 2
        Me.layoutControlItem15.OptionsTableLayoutItem.RowIndex = 1
        Me.layoutControlItem15.Size = New System.Drawing.Size(115, 24)
        '
        'layoutControlItem16
        '
        Me.layoutControlItem16.Location = New System.Drawing.Point(159, 48)
        Me.layoutControlItem16.OptionsTableLayoutItem.ColumnIndex = 2
        Me.layoutControlItem16.OptionsTableLayoutItem.RowIndex = 2
        Me.layoutControlItem16.Size = New System.Drawing.Size(115, 23)
        '
        'layoutControlItem20
        '
        Me.layoutControlItem20.Size = New System.Drawing.Size(39, 24)
        '
        'layoutControlItem13
        '
        Me.layoutControlItem13.Location = New System.Drawing.Point(39, 0)
        Me.layoutControlItem13.OptionsTableLayoutItem.ColumnIndex = 1
        '
        'layoutControlItem23
        '
        Me.layoutControlItem23.Location = New System.Drawing.Point(274, 24)
        Me.layoutControlItem23.OptionsTableLayoutItem.ColumnIndex = 3
        Me.layoutControlItem23.OptionsTableLayoutItem.RowIndex = 1
        '
        'layoutControlItem22
        '
        Me.layoutControlItem22.Location = New System.Drawing.Point(274, 0)
        Me.layoutControlItem22.OptionsTableLayoutItem.ColumnIndex = 3
        Me.layoutControlItem22.OptionsTableLayoutItem.ColumnSpan = 2
        Me.layoutControlItem22.Size = New System.Drawing.Size(115, 24)
        '
        'layoutControlItem21
        '
        Me.layoutControlItem21.Location = New System.Drawing.Point(324, 24)
        Me.layoutControlItem21.OptionsTableLayoutItem.ColumnIndex = 4
        Me.layoutControlItem21.OptionsTableLayoutItem.RowIndex = 1
        Me.layoutControlItem21.Size = New System.Drawing.Size(65, 24)
        '
        'recurrenceNavigationFrame
        '
        Me.recurrenceNavigationFrame.Controls.Add(Me.NavigationPage5)
        Me.recurrenceNavigationFrame.Controls.Add(Me.NavigationPage6)
        Me.recurrenceNavigationFrame.Location = New System.Drawing.Point(134, 168)
        Me.recurrenceNavigationFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage5, Me.NavigationPage6})
        Me.recurrenceNavigationFrame.Size = New System.Drawing.Size(449, 138)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.NavigationPage6, 0)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.NavigationPage5, 0)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.navigationPage4, 0)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.navigationPage3, 0)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.navigationPage2, 0)
        Me.recurrenceNavigationFrame.Controls.SetChildIndex(Me.navigationPage1, 0)
        '
        'navigationPage1
        '
        Me.navigationPage1.Size = New System.Drawing.Size(449, 138)
        '
        'navigationPage2
        '
        Me.navigationPage2.Size = New System.Drawing.Size(449, 138)
        '
        'navigationPage3
        '
        Me.navigationPage3.Size = New System.Drawing.Size(449, 138)
        '
        'navigationPage4
        '
        Me.navigationPage4.Size = New System.Drawing.Size(449, 138)
        '
        'layoutControlItem5
        '
        Me.layoutControlItem5.Location = New System.Drawing.Point(112, 0)
        Me.layoutControlItem5.Size = New System.Drawing.Size(449, 138)
        '
        'simpleSeparator1
        '
        Me.simpleSeparator1.Location = New System.Drawing.Point(82, 0)
        Me.simpleSeparator1.Size = New System.Drawing.Size(30, 138)
        '
        'layoutControlItem6
        '
        Me.layoutControlItem6.Location = New System.Drawing.Point(378, 453)
        Me.layoutControlItem6.Size = New System.Drawing.Size(108, 42)
        '
        'layoutControlItem7
        '
        Me.layoutControlItem7.Location = New System.Drawing.Point(492, 453)
        Me.layoutControlItem7.Size = New System.Drawing.Size(93, 42)
        '
        'emptySpaceItem3
        '
        Me.emptySpaceItem3.Location = New System.Drawing.Point(157, 453)
        Me.emptySpaceItem3.Size = New System.Drawing.Size(221, 42)
        '
        'emptySpaceItem4
        '
        Me.emptySpaceItem4.Location = New System.Drawing.Point(486, 453)
        Me.emptySpaceItem4.Size = New System.Drawing.Size(6, 42)
        '
        'layoutControlItem8
        '
        Me.layoutControlItem8.Location = New System.Drawing.Point(0, 453)
        Me.layoutControlItem8.Size = New System.Drawing.Size(157, 42)
        '
        'chkMinutely
        '
        Me.chkMinutely.Location = New System.Drawing.Point(24, 170)
        Me.chkMinutely.Name = "chkMinutely"
        Me.chkMinutely.Properties.Caption = "Ανά λεπτό"
        Me.chkMinutely.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkMinutely.Properties.RadioGroupIndex = 1
        Me.chkMinutely.Size = New System.Drawing.Size(78, 19)
        Me.chkMinutely.StyleController = Me.layoutControl1
        Me.chkMinutely.TabIndex = 39
        Me.chkMinutely.TabStop = False
        Me.chkMinutely.Tag = "Minutely"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkMinutely
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(82, 23)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'chkHourly
        '
        Me.chkHourly.Location = New System.Drawing.Point(24, 193)
        Me.chkHourly.Name = "chkHourly"
        Me.chkHourly.Properties.Caption = "Ωριαία"
        Me.chkHourly.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkHourly.Properties.RadioGroupIndex = 1
        Me.chkHourly.Size = New System.Drawing.Size(78, 19)
        Me.chkHourly.StyleController = Me.layoutControl1
        Me.chkHourly.TabIndex = 40
        Me.chkHourly.TabStop = False
        Me.chkHourly.Tag = "Hourly"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkHourly
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(82, 23)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(449, 138)
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "NavigationPage6"
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(449, 138)
        '
        'frmRecurrence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 515)
        Me.IconOptions.Icon = CType(resources.GetObject("frmRecurrence.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.SvgImage = CType(resources.GetObject("frmRecurrence.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Name = "frmRecurrence"
        Me.Text = "Επανάληψη εργασίας"
        CType(Me.edtRangeStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtRangeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtRangeEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtRangeEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtEndTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinRangeOccurrencesCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEndByDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDaily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWeekly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonthly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYearly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEndAfterNumberOfOccurrences.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtTimeZone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRecurrencePattern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAptTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutItemTimeZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRecurrenceRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.recurrenceNavigationFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.recurrenceNavigationFrame.ResumeLayout(False)
        Me.navigationPage2.ResumeLayout(False)
        Me.navigationPage2.PerformLayout()
        Me.navigationPage3.ResumeLayout(False)
        Me.navigationPage3.PerformLayout()
        Me.navigationPage4.ResumeLayout(False)
        CType(Me.layoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.simpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinutely.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHourly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkMinutely As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHourly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
End Class
