
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraScheduler
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraScheduler", GetType(XtraScheduler).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property Abbr_Day() As String
        Get
            Return ResourceManager.GetString("Abbr_Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Days() As String
        Get
            Return ResourceManager.GetString("Abbr_Days", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_DaysShort() As String
        Get
            Return ResourceManager.GetString("Abbr_DaysShort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Hour() As String
        Get
            Return ResourceManager.GetString("Abbr_Hour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Hours() As String
        Get
            Return ResourceManager.GetString("Abbr_Hours", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_HoursShort() As String
        Get
            Return ResourceManager.GetString("Abbr_HoursShort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Minute() As String
        Get
            Return ResourceManager.GetString("Abbr_Minute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Minutes() As String
        Get
            Return ResourceManager.GetString("Abbr_Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_MinutesShort1() As String
        Get
            Return ResourceManager.GetString("Abbr_MinutesShort1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_MinutesShort2() As String
        Get
            Return ResourceManager.GetString("Abbr_MinutesShort2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Month() As String
        Get
            Return ResourceManager.GetString("Abbr_Month", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Months() As String
        Get
            Return ResourceManager.GetString("Abbr_Months", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Week() As String
        Get
            Return ResourceManager.GetString("Abbr_Week", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Weeks() As String
        Get
            Return ResourceManager.GetString("Abbr_Weeks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_WeeksShort() As String
        Get
            Return ResourceManager.GetString("Abbr_WeeksShort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Year() As String
        Get
            Return ResourceManager.GetString("Abbr_Year", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Abbr_Years() As String
        Get
            Return ResourceManager.GetString("Abbr_Years", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Appointment_EndContinueText() As String
        Get
            Return ResourceManager.GetString("Appointment_EndContinueText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Appointment_StartContinueText() As String
        Get
            Return ResourceManager.GetString("Appointment_StartContinueText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Anniversary() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Anniversary", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Birthday() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Birthday", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Business() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Business", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Important() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Important", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_MustAttend() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_MustAttend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_NeedsPreparation() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_NeedsPreparation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_None() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Personal() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Personal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_PhoneCall() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_PhoneCall", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_TravelRequired() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_TravelRequired", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AppointmentLabel_Vacation() As String
        Get
            Return ResourceManager.GetString("AppointmentLabel_Vacation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_10Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_10Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_15Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_15Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_20Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_20Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_30Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_30Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_5Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_5Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_60Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_60Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_6Minutes() As String
        Get
            Return ResourceManager.GetString("Caption_6Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AgendaViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_AgendaViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AllDay() As String
        Get
            Return ResourceManager.GetString("Caption_AllDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AllDayResource() As String
        Get
            Return ResourceManager.GetString("Caption_AllDayResource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AllResources() As String
        Get
            Return ResourceManager.GetString("Caption_AllResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Appointment() As String
        Get
            Return ResourceManager.GetString("Caption_Appointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AppointmentDependencyTypeFinishToFinish() As String
        Get
            Return ResourceManager.GetString("Caption_AppointmentDependencyTypeFinishToFinish", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AppointmentDependencyTypeFinishToStart() As String
        Get
            Return ResourceManager.GetString("Caption_AppointmentDependencyTypeFinishToStart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AppointmentDependencyTypeStartToFinish() As String
        Get
            Return ResourceManager.GetString("Caption_AppointmentDependencyTypeStartToFinish", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_AppointmentDependencyTypeStartToStart() As String
        Get
            Return ResourceManager.GetString("Caption_AppointmentDependencyTypeStartToStart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Busy() As String
        Get
            Return ResourceManager.GetString("Caption_Busy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CalendarDetailsPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_CalendarDetailsPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CheckMappings() As String
        Get
            Return ResourceManager.GetString("Caption_CheckMappings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ColorConverterBlackAndWhite() As String
        Get
            Return ResourceManager.GetString("Caption_ColorConverterBlackAndWhite", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ColorConverterFullColor() As String
        Get
            Return ResourceManager.GetString("Caption_ColorConverterFullColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ColorConverterGrayScale() As String
        Get
            Return ResourceManager.GetString("Caption_ColorConverterGrayScale", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DailyPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_DailyPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DayViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_DayViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DecreaseVisibleResourcesCount() As String
        Get
            Return ResourceManager.GetString("Caption_DecreaseVisibleResourcesCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_EmptyResource() As String
        Get
            Return ResourceManager.GetString("Caption_EmptyResource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Event() As String
        Get
            Return ResourceManager.GetString("Caption_Event", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FirstVisibleResources() As String
        Get
            Return ResourceManager.GetString("Caption_FirstVisibleResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Free() As String
        Get
            Return ResourceManager.GetString("Caption_Free", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FullWeekViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_FullWeekViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GanttViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_GanttViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByDate() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByDateDescription() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByDateDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByNone() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByNoneDescription() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByNoneDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByResourceDescription() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByResourceDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupByResources() As String
        Get
            Return ResourceManager.GetString("Caption_GroupByResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_IncreaseVisibleResourcesCount() As String
        Get
            Return ResourceManager.GetString("Caption_IncreaseVisibleResourcesCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_LastVisibleResources() As String
        Get
            Return ResourceManager.GetString("Caption_LastVisibleResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_MappingsValidation() As String
        Get
            Return ResourceManager.GetString("Caption_MappingsValidation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_MappingsWizard() As String
        Get
            Return ResourceManager.GetString("Caption_MappingsWizard", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_MemoPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_MemoPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyAppointmentDependencyMappingsTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyAppointmentDependencyMappingsTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyAppointmentDependencyStorageTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyAppointmentDependencyStorageTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyAppointmentMappingsTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyAppointmentMappingsTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyAppointmentStorageTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyAppointmentStorageTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyResourceMappingsTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyResourceMappingsTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ModifyResourceStorageTransactionDescription() As String
        Get
            Return ResourceManager.GetString("Caption_ModifyResourceStorageTransactionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_MonthlyPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_MonthlyPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_MonthViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_MonthViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NAppointmentsAreSelected() As String
        Get
            Return ResourceManager.GetString("Caption_NAppointmentsAreSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NextAppointment() As String
        Get
            Return ResourceManager.GetString("Caption_NextAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NextVisibleResources() As String
        Get
            Return ResourceManager.GetString("Caption_NextVisibleResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NextVisibleResourcesPage() As String
        Get
            Return ResourceManager.GetString("Caption_NextVisibleResourcesPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NoneRecurrence() As String
        Get
            Return ResourceManager.GetString("Caption_NoneRecurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_NoneReminder() As String
        Get
            Return ResourceManager.GetString("Caption_NoneReminder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_OnScreenResources() As String
        Get
            Return ResourceManager.GetString("Caption_OnScreenResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_OutOfOffice() As String
        Get
            Return ResourceManager.GetString("Caption_OutOfOffice", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_PleaseSeeAbove() As String
        Get
            Return ResourceManager.GetString("Caption_PleaseSeeAbove", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_PrevAppointment() As String
        Get
            Return ResourceManager.GetString("Caption_PrevAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_PrevVisibleResources() As String
        Get
            Return ResourceManager.GetString("Caption_PrevVisibleResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_PrevVisibleResourcesPage() As String
        Get
            Return ResourceManager.GetString("Caption_PrevVisibleResourcesPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ReadOnly() As String
        Get
            Return ResourceManager.GetString("Caption_ReadOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Recurrence() As String
        Get
            Return ResourceManager.GetString("Caption_Recurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrenceEndTime() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrenceEndTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrenceLocation() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrenceLocation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrencePattern() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrencePattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrenceShowTimeAs() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrenceShowTimeAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrenceStartTime() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrenceStartTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_RecurrenceSubject() As String
        Get
            Return ResourceManager.GetString("Caption_RecurrenceSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Reminder() As String
        Get
            Return ResourceManager.GetString("Caption_Reminder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Reminders() As String
        Get
            Return ResourceManager.GetString("Caption_Reminders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ResourceAll() As String
        Get
            Return ResourceManager.GetString("Caption_ResourceAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ResourceNone() As String
        Get
            Return ResourceManager.GetString("Caption_ResourceNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupAppointmentDependencyStorage() As String
        Get
            Return ResourceManager.GetString("Caption_SetupAppointmentDependencyStorage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupAppointmentMappings() As String
        Get
            Return ResourceManager.GetString("Caption_SetupAppointmentMappings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupAppointmentStorage() As String
        Get
            Return ResourceManager.GetString("Caption_SetupAppointmentStorage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupDependencyMappings() As String
        Get
            Return ResourceManager.GetString("Caption_SetupDependencyMappings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupResourceMappings() As String
        Get
            Return ResourceManager.GetString("Caption_SetupResourceMappings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SetupResourceStorage() As String
        Get
            Return ResourceManager.GetString("Caption_SetupResourceStorage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToAllDayArea() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToAllDayArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToAppointments() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToAppointments", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToAppointmentStatuses() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToAppointmentStatuses", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToCells() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToHeaders() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ShadingApplyToTimeRulers() As String
        Get
            Return ResourceManager.GetString("Caption_ShadingApplyToTimeRulers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SplitAppointment() As String
        Get
            Return ResourceManager.GetString("Caption_SplitAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_StartTime() As String
        Get
            Return ResourceManager.GetString("Caption_StartTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Tentative() As String
        Get
            Return ResourceManager.GetString("Caption_Tentative", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_TimelineViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_TimelineViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_TrifoldPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_TrifoldPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_UntitledAppointment() As String
        Get
            Return ResourceManager.GetString("Caption_UntitledAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_VisibleResources() As String
        Get
            Return ResourceManager.GetString("Caption_VisibleResources", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekDaysEveryDay() As String
        Get
            Return ResourceManager.GetString("Caption_WeekDaysEveryDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekDaysWeekendDays() As String
        Get
            Return ResourceManager.GetString("Caption_WeekDaysWeekendDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekDaysWorkDays() As String
        Get
            Return ResourceManager.GetString("Caption_WeekDaysWorkDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeeklyPrintStyle() As String
        Get
            Return ResourceManager.GetString("Caption_WeeklyPrintStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekOfMonthFirst() As String
        Get
            Return ResourceManager.GetString("Caption_WeekOfMonthFirst", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekOfMonthFourth() As String
        Get
            Return ResourceManager.GetString("Caption_WeekOfMonthFourth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekOfMonthLast() As String
        Get
            Return ResourceManager.GetString("Caption_WeekOfMonthLast", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekOfMonthSecond() As String
        Get
            Return ResourceManager.GetString("Caption_WeekOfMonthSecond", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekOfMonthThird() As String
        Get
            Return ResourceManager.GetString("Caption_WeekOfMonthThird", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WeekViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_WeekViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WorkingElsewhere() As String
        Get
            Return ResourceManager.GetString("Caption_WorkingElsewhere", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_WorkWeekViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_WorkWeekViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_YearViewDescription() As String
        Get
            Return ResourceManager.GetString("Caption_YearViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CategoryResourceSelectorCaption_Cancel() As String
        Get
            Return ResourceManager.GetString("CategoryResourceSelectorCaption_Cancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CategoryResourceSelectorCaption_Ok() As String
        Get
            Return ResourceManager.GetString("CategoryResourceSelectorCaption_Ok", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CategoryResourceSelectorText_NullPrompt() As String
        Get
            Return ResourceManager.GetString("CategoryResourceSelectorText_NullPrompt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateNavigationBarCaption_Today() As String
        Get
            Return ResourceManager.GetString("DateNavigationBarCaption_Today", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeAutoFormat_Week() As String
        Get
            Return ResourceManager.GetString("DateTimeAutoFormat_Week", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeAutoFormat_WithoutYear() As String
        Get
            Return ResourceManager.GetString("DateTimeAutoFormat_WithoutYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultToolTipStringFormat_SplitAppointment() As String
        Get
            Return ResourceManager.GetString("DefaultToolTipStringFormat_SplitAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_CellsAutoHeight() As String
        Get
            Return ResourceManager.GetString("DescCmd_CellsAutoHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ChangeAppointmentReminderUI() As String
        Get
            Return ResourceManager.GetString("DescCmd_ChangeAppointmentReminderUI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ChangeSnapToCellsUI() As String
        Get
            Return ResourceManager.GetString("DescCmd_ChangeSnapToCellsUI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ChangeTimelineScaleWidth() As String
        Get
            Return ResourceManager.GetString("DescCmd_ChangeTimelineScaleWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_CompressWeekend() As String
        Get
            Return ResourceManager.GetString("DescCmd_CompressWeekend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_CreateAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("DescCmd_CreateAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_DeleteAppointment() As String
        Get
            Return ResourceManager.GetString("DescCmd_DeleteAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_DeleteAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("DescCmd_DeleteAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_DeleteOccurrence() As String
        Get
            Return ResourceManager.GetString("DescCmd_DeleteOccurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_DeleteSeries() As String
        Get
            Return ResourceManager.GetString("DescCmd_DeleteSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_EditAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("DescCmd_EditAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_GotoToday() As String
        Get
            Return ResourceManager.GetString("DescCmd_GotoToday", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_LabelAs() As String
        Get
            Return ResourceManager.GetString("DescCmd_LabelAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_NavigateBackward() As String
        Get
            Return ResourceManager.GetString("DescCmd_NavigateBackward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_NavigateForward() As String
        Get
            Return ResourceManager.GetString("DescCmd_NavigateForward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_NewAppointment() As String
        Get
            Return ResourceManager.GetString("DescCmd_NewAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_NewRecurringAppointment() As String
        Get
            Return ResourceManager.GetString("DescCmd_NewRecurringAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_OpenAppointment() As String
        Get
            Return ResourceManager.GetString("DescCmd_OpenAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_OpenOccurrence() As String
        Get
            Return ResourceManager.GetString("DescCmd_OpenOccurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_OpenSchedule() As String
        Get
            Return ResourceManager.GetString("DescCmd_OpenSchedule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_OpenSeries() As String
        Get
            Return ResourceManager.GetString("DescCmd_OpenSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_Print() As String
        Get
            Return ResourceManager.GetString("DescCmd_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_PrintPageSetup() As String
        Get
            Return ResourceManager.GetString("DescCmd_PrintPageSetup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_PrintPreview() As String
        Get
            Return ResourceManager.GetString("DescCmd_PrintPreview", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_SaveSchedule() As String
        Get
            Return ResourceManager.GetString("DescCmd_SaveSchedule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ShowTimeAs() As String
        Get
            Return ResourceManager.GetString("DescCmd_ShowTimeAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ShowWorkTimeOnly() As String
        Get
            Return ResourceManager.GetString("DescCmd_ShowWorkTimeOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_SplitAppointment() As String
        Get
            Return ResourceManager.GetString("DescCmd_SplitAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_TimeScalesMenu() As String
        Get
            Return ResourceManager.GetString("DescCmd_TimeScalesMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ToggleRecurrence() As String
        Get
            Return ResourceManager.GetString("DescCmd_ToggleRecurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ViewZoomIn() As String
        Get
            Return ResourceManager.GetString("DescCmd_ViewZoomIn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DescCmd_ViewZoomOut() As String
        Get
            Return ResourceManager.GetString("DescCmd_ViewZoomOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DisplayName_Appointment() As String
        Get
            Return ResourceManager.GetString("DisplayName_Appointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FlyoutCaption_End() As String
        Get
            Return ResourceManager.GetString("FlyoutCaption_End", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FlyoutCaption_Location() As String
        Get
            Return ResourceManager.GetString("FlyoutCaption_Location", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FlyoutCaption_Reminder() As String
        Get
            Return ResourceManager.GetString("FlyoutCaption_Reminder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FlyoutCaption_Start() As String
        Get
            Return ResourceManager.GetString("FlyoutCaption_Start", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Format_CopyNOf() As String
        Get
            Return ResourceManager.GetString("Format_CopyNOf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Format_CopyOf() As String
        Get
            Return ResourceManager.GetString("Format_CopyOf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Format_TimeBeforeStart() As String
        Get
            Return ResourceManager.GetString("Format_TimeBeforeStart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MemoPrintDateFormat() As String
        Get
            Return ResourceManager.GetString("MemoPrintDateFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_10Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_10Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_15Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_15Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_20Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_20Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_30Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_30Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_5Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_5Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_60Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_60Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_6Minutes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_6Minutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentCancel() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentCancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentCopy() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentCopy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelAnniversary() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelAnniversary", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelBirthday() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelBirthday", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelBusiness() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelBusiness", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelImportant() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelImportant", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelMustAttend() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelMustAttend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelNeedsPreparation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelNeedsPreparation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelNone() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelPersonal() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelPersonal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelPhoneCall() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelPhoneCall", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelTravelRequired() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelTravelRequired", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentLabelVacation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentLabelVacation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AppointmentMove() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AppointmentMove", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Busy() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Busy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CellsAutoHeight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CellsAutoHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeAppointmentReminderUI() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeAppointmentReminderUI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeSnapToCellsUI() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSnapToCellsUI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeTimelineScaleWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTimelineScaleWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CompressWeekend() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CompressWeekend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CreateAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CustomizeCurrentView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CustomizeCurrentView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CustomizeTimeRuler() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CustomizeTimeRuler", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DeleteAppointment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DeleteAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DeleteOccurrence() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteOccurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DeleteSeries() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_EditAppointmentDependency() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditAppointmentDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_EditSeries() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Free() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Free", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_GotoDate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GotoDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_GotoThisDay() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GotoThisDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_GotoToday() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GotoToday", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_LabelAs() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LabelAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NavigateBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NavigateBackward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NavigateForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NavigateForward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewAllDayEvent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewAllDayEvent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewAppointment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewRecurringAppointment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewRecurringAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewRecurringEvent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewRecurringEvent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_None() As String
        Get
            Return ResourceManager.GetString("MenuCmd_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenAppointment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenOccurrence() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenOccurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenSchedule() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenSchedule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenSeries() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OtherSettings() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OtherSettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OutOfOffice() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OutOfOffice", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Print() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintAppointment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintAppointment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintPageSetup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPageSetup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintPreview() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPreview", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RestoreOccurrence() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RestoreOccurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SaveSchedule() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveSchedule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowTimeAs() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowTimeAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowWorkTimeOnly() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowWorkTimeOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToAgendaView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToAgendaView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToDayView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToDayView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToFullWeekView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToFullWeekView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToGanttView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToGanttView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToGroupByDate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToGroupByDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToGroupByNone() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToGroupByNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToGroupByResource() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToGroupByResource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToMonthView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToMonthView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToTimelineView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToTimelineView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToWeekView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToWeekView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToWorkWeekView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToWorkWeekView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchToYearView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchToYearView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SwitchViewMenu() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SwitchViewMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Tentative() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Tentative", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleCaptionsMenu() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleCaptionsMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleDay() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleHour() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleMonth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleQuarter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleQuarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScalesMenu() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScalesMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleWeek() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleWorkDay() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleWorkDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleWorkHour() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleWorkHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TimeScaleYear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TimeScaleYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleRecurrence() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleRecurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewZoomIn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewZoomIn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewZoomOut() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewZoomOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_WorkingElsewhere() As String
        Get
            Return ResourceManager.GetString("MenuCmd_WorkingElsewhere", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ApplyToAllStyles() As String
        Get
            Return ResourceManager.GetString("Msg_ApplyToAllStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantFitIntoPage() As String
        Get
            Return ResourceManager.GetString("Msg_CantFitIntoPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Conflict() As String
        Get
            Return ResourceManager.GetString("Msg_Conflict", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DateOutsideLimitInterval() As String
        Get
            Return ResourceManager.GetString("Msg_DateOutsideLimitInterval", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DuplicateCustomFieldMappings() As String
        Get
            Return ResourceManager.GetString("Msg_DuplicateCustomFieldMappings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DuplicateMappingMember() As String
        Get
            Return ResourceManager.GetString("Msg_DuplicateMappingMember", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_iCalendar_AppointmentsImportWarning() As String
        Get
            Return ResourceManager.GetString("Msg_iCalendar_AppointmentsImportWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_iCalendar_NotValidFile() As String
        Get
            Return ResourceManager.GetString("Msg_iCalendar_NotValidFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InconsistentRecurrenceInfoMapping() As String
        Get
            Return ResourceManager.GetString("Msg_InconsistentRecurrenceInfoMapping", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectMappingsQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectMappingsQuestion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InternalError() As String
        Get
            Return ResourceManager.GetString("Msg_InternalError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidAppointmentDuration() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidAppointmentDuration", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidAppointmentTime() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidAppointmentTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayNumber() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayNumberValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayNumberValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayOfWeek() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayOfWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDayOfWeekForDailyRecurrence() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDayOfWeekForDailyRecurrence", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidEndDate() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEndDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidHourCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidHourCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidHourCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidHourCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidInputFile() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidInputFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidMinuteCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMinuteCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidMinuteCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMinuteCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidMonthCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMonthCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidMonthCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMonthCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidOccurrencesCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidOccurrencesCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidOccurrencesCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidOccurrencesCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidReminderTimeBeforeStart() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidReminderTimeBeforeStart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidSize() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidTime() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidTimeOfDayInterval() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidTimeOfDayInterval", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidWeekCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidWeekCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidWeekCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidWeekCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidYearCount() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidYearCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidYearCountValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidYearCountValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IsNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_IsNotValid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_LoadCollectionFromXml() As String
        Get
            Return ResourceManager.GetString("Msg_LoadCollectionFromXml", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MappingsCheckPassedOk() As String
        Get
            Return ResourceManager.GetString("Msg_MappingsCheckPassedOk", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MemoPrintNoSelectedItems() As String
        Get
            Return ResourceManager.GetString("Msg_MemoPrintNoSelectedItems", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MissingMappingMember() As String
        Get
            Return ResourceManager.GetString("Msg_MissingMappingMember", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MissingRequiredMapping() As String
        Get
            Return ResourceManager.GetString("Msg_MissingRequiredMapping", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoMappingForObject() As String
        Get
            Return ResourceManager.GetString("Msg_NoMappingForObject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_OutlookCalendarNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_OutlookCalendarNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_OverflowTimeOfDayInterval() As String
        Get
            Return ResourceManager.GetString("Msg_OverflowTimeOfDayInterval", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PrintStyleNameExists() As String
        Get
            Return ResourceManager.GetString("Msg_PrintStyleNameExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_RecurrenceExceptionsWillBeLost() As String
        Get
            Return ResourceManager.GetString("Msg_RecurrenceExceptionsWillBeLost", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SaveBeforeClose() As String
        Get
            Return ResourceManager.GetString("Msg_SaveBeforeClose", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Warning() As String
        Get
            Return ResourceManager.GetString("Msg_Warning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WarningAppointmentDeleted() As String
        Get
            Return ResourceManager.GetString("Msg_WarningAppointmentDeleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WarningDayNumber() As String
        Get
            Return ResourceManager.GetString("Msg_WarningDayNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_XtraSchedulerNotAssigned() As String
        Get
            Return ResourceManager.GetString("Msg_XtraSchedulerNotAssigned", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintCalendarDetailsControlDayPeriod() As String
        Get
            Return ResourceManager.GetString("PrintCalendarDetailsControlDayPeriod", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintCalendarDetailsControlMonthPeriod() As String
        Get
            Return ResourceManager.GetString("PrintCalendarDetailsControlMonthPeriod", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintCalendarDetailsControlWeekPeriod() As String
        Get
            Return ResourceManager.GetString("PrintCalendarDetailsControlWeekPeriod", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintMonthlyOptControlOnePagePerMonth() As String
        Get
            Return ResourceManager.GetString("PrintMonthlyOptControlOnePagePerMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintMonthlyOptControlTwoPagesPerMonth() As String
        Get
            Return ResourceManager.GetString("PrintMonthlyOptControlTwoPagesPerMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintMoreItemsMsg() As String
        Get
            Return ResourceManager.GetString("PrintMoreItemsMsg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintNoPrintersInstalled() As String
        Get
            Return ResourceManager.GetString("PrintNoPrintersInstalled", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintPageSetupFormatTabControlCustomizeShading() As String
        Get
            Return ResourceManager.GetString("PrintPageSetupFormatTabControlCustomizeShading", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintPageSetupFormatTabControlSizeAndFontName() As String
        Get
            Return ResourceManager.GetString("PrintPageSetupFormatTabControlSizeAndFontName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintPageSetupFormCaption() As String
        Get
            Return ResourceManager.GetString("PrintPageSetupFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintRangeControlInvalidDate() As String
        Get
            Return ResourceManager.GetString("PrintRangeControlInvalidDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintTimeIntervalControlInvalidDuration() As String
        Get
            Return ResourceManager.GetString("PrintTimeIntervalControlInvalidDuration", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintTimeIntervalControlInvalidStartEndTime() As String
        Get
            Return ResourceManager.GetString("PrintTimeIntervalControlInvalidStartEndTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintTriFoldOptControlDailyCalendar() As String
        Get
            Return ResourceManager.GetString("PrintTriFoldOptControlDailyCalendar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintTriFoldOptControlMonthlyCalendar() As String
        Get
            Return ResourceManager.GetString("PrintTriFoldOptControlMonthlyCalendar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintTriFoldOptControlWeeklyCalendar() As String
        Get
            Return ResourceManager.GetString("PrintTriFoldOptControlWeeklyCalendar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintWeeklyOptControlOneWeekPerPage() As String
        Get
            Return ResourceManager.GetString("PrintWeeklyOptControlOneWeekPerPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintWeeklyOptControlTwoWeekPerPage() As String
        Get
            Return ResourceManager.GetString("PrintWeeklyOptControlTwoWeekPerPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Reporting_NotAssigned_TimeCells() As String
        Get
            Return ResourceManager.GetString("Reporting_NotAssigned_TimeCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Reporting_NotAssigned_View() As String
        Get
            Return ResourceManager.GetString("Reporting_NotAssigned_View", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property String_to() As String
        Get
            Return ResourceManager.GetString("String_to", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAppointmentSnapToCells_Always() As String
        Get
            Return ResourceManager.GetString("TextAppointmentSnapToCells_Always", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAppointmentSnapToCells_Auto() As String
        Get
            Return ResourceManager.GetString("TextAppointmentSnapToCells_Auto", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAppointmentSnapToCells_Disabled() As String
        Get
            Return ResourceManager.GetString("TextAppointmentSnapToCells_Disabled", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAppointmentSnapToCells_Never() As String
        Get
            Return ResourceManager.GetString("TextAppointmentSnapToCells_Never", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDailyPatternString_EveryDay() As String
        Get
            Return ResourceManager.GetString("TextDailyPatternString_EveryDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDailyPatternString_EveryDays() As String
        Get
            Return ResourceManager.GetString("TextDailyPatternString_EveryDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDailyPatternString_EveryWeekDay() As String
        Get
            Return ResourceManager.GetString("TextDailyPatternString_EveryWeekDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDailyPatternString_EveryWeekend() As String
        Get
            Return ResourceManager.GetString("TextDailyPatternString_EveryWeekend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_ForPattern() As String
        Get
            Return ResourceManager.GetString("TextDuration_ForPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_FromForDays() As String
        Get
            Return ResourceManager.GetString("TextDuration_FromForDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_FromForDaysHours() As String
        Get
            Return ResourceManager.GetString("TextDuration_FromForDaysHours", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_FromForDaysHoursMinutes() As String
        Get
            Return ResourceManager.GetString("TextDuration_FromForDaysHoursMinutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_FromForDaysMinutes() As String
        Get
            Return ResourceManager.GetString("TextDuration_FromForDaysMinutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextDuration_FromTo() As String
        Get
            Return ResourceManager.GetString("TextDuration_FromTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMinutelyPatternString_EveryHour() As String
        Get
            Return ResourceManager.GetString("TextMinutelyPatternString_EveryHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMinutelyPatternString_EveryHours() As String
        Get
            Return ResourceManager.GetString("TextMinutelyPatternString_EveryHours", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMinutelyPatternString_EveryMinute() As String
        Get
            Return ResourceManager.GetString("TextMinutelyPatternString_EveryMinute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMinutelyPatternString_EveryMinutes() As String
        Get
            Return ResourceManager.GetString("TextMinutelyPatternString_EveryMinutes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMonthlyPatternString_SubPattern() As String
        Get
            Return ResourceManager.GetString("TextMonthlyPatternString_SubPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMonthlyPatternString1() As String
        Get
            Return ResourceManager.GetString("TextMonthlyPatternString1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextMonthlyPatternString2() As String
        Get
            Return ResourceManager.GetString("TextMonthlyPatternString2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeDaily() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeDaily", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeHourly() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeHourly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeMinutely() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeMinutely", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeMonthly() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeMonthly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeWeekly() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeWeekly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextRecurrenceTypeYearly() As String
        Get
            Return ResourceManager.GetString("TextRecurrenceTypeYearly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_0Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_0Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_1Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_1Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_2Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_2Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_3Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_3Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_4Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_4Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_5Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_5Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_6Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_6Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeekly_7Day() As String
        Get
            Return ResourceManager.GetString("TextWeekly_7Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeeklyPatternString_EveryWeek() As String
        Get
            Return ResourceManager.GetString("TextWeeklyPatternString_EveryWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextWeeklyPatternString_EveryWeeks() As String
        Get
            Return ResourceManager.GetString("TextWeeklyPatternString_EveryWeeks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextYearlyPattern_YearsString1() As String
        Get
            Return ResourceManager.GetString("TextYearlyPattern_YearsString1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextYearlyPattern_YearsString2() As String
        Get
            Return ResourceManager.GetString("TextYearlyPattern_YearsString2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextYearlyPattern_YearString1() As String
        Get
            Return ResourceManager.GetString("TextYearlyPattern_YearString1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextYearlyPattern_YearString2() As String
        Get
            Return ResourceManager.GetString("TextYearlyPattern_YearString2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Day() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Hour() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Hour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Month() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Month", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Quarter() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Quarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Week() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Week", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_WorkDay() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_WorkDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_WorkHour() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_WorkHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TimeScaleDisplayName_Year() As String
        Get
            Return ResourceManager.GetString("TimeScaleDisplayName_Year", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_SchedulerReportsToolboxCategoryName() As String
        Get
            Return ResourceManager.GetString("UD_SchedulerReportsToolboxCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Agenda() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Agenda", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Day() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_FullWeek() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_FullWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Gantt() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Gantt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Month() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Month", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Timeline() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Timeline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Week() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Week", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_WorkDays() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_WorkDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewDisplayName_Year() As String
        Get
            Return ResourceManager.GetString("ViewDisplayName_Year", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Agenda() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Agenda", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Day() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Day", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_FullWeek() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_FullWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Gantt() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Gantt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Month() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Month", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Timeline() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Timeline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Week() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Week", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_WorkDays() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_WorkDays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewShortDisplayName_Year() As String
        Get
            Return ResourceManager.GetString("ViewShortDisplayName_Year", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property VS_SchedulerReportsToolboxCategoryName() As String
        Get
            Return ResourceManager.GetString("VS_SchedulerReportsToolboxCategoryName", resourceCulture)
        End Get
    End Property
End Class
