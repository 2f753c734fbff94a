Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class Route
        Inherits Auxiliary
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Truck As Truck
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartTime As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DeliveryTime As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ExtraTime As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property TimeFrameBefore As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property TimeFrameAfter As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Optimize As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property AvoidTolls As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property AvoidHighWays As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property AvoidFeries As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DrawPath As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DrawPins As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property AllowUTurns As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartPoint_Lat As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartPoint_Lon As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartPoint_FoundAs As String

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EndPoint_Lat As String

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EndPoint_Lon As String

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EndPoint_FoundAs As String

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property TrafficLoadingFactor As Decimal

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ForeColor As String

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartCounter As Short
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property RoundTrip As Core.General.RoundTripOptions
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property AppDay As Date
    End Class
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RouteCampain
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Route As Route
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DoDate As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Template As MessageTemplate
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Channel As Core.General.SmsChannel
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property SmsSender As Core.General.SmsSender
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Message As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property vMessage As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Fallback As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Title As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Query As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property OID As System.Guid
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Counter As Long
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Created As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Updated As Date
    End Class
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RouteDetail
        Inherits GuidBase

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Day As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Route As Route
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartTime As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EndingTime As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StartsFrom As System.Guid
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EndsTo As System.Guid
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property TrafficLoadingFactor As Decimal
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Distance As Decimal
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Duration As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Remarks As String
    End Class
End Namespace
