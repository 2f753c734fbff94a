Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RoutePlan
        Inherits Auxiliary

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Permanent As Boolean
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Start As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Finish As Date
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Polygons As String
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Transparency As Short
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StrokeWidth As Short
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ShowCaptions As Boolean
    End Class

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <Global.System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RoutePlanDetail
        Inherits GuidBase


        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property RoutePlan As RoutePlan
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property DayOfWeek As DayOfWeek
        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property HourGroup As HourGroup

        <Global.System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Polygon As Polygon

    End Class

End Namespace
