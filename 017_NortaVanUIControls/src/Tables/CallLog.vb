' Describes one CallLog entry as a data contract made only of DataMember auto-properties. Each
' value therefore takes part in serialization, and nothing is added beyond what GuidBase gives.
Imports DevExpress.Xpo
Imports System.Runtime.Serialization
Imports NortaVan.Data.PersistentObjects

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class CallLog
        Inherits GuidBase
        <DataMember>
        Public Property Account As VoipAccount
        <DataMember>
        Public Property Direction As Core.General.CallDirection
        <DataMember>
        Public Property DoDate As Date
        <DataMember>
        Public Property CallState As Core.General.CallState
        <DataMember>
        Public Property CallID As String
        <DataMember>
        Public Property CallerID As String
        <DataMember>
        Public Property Customer As Customer
        ''' <summary>
        ''' RingTime and TalkTime are non-nullable Date values, so one that was never set reads as
        ''' Date.MinValue rather than Nothing.
        ''' </summary>
        <DataMember>
        Public Property RingTime As Date
        <DataMember>
        Public Property TalkTime As Date
        <DataMember>
        Public Property PC As PC

    End Class
End Namespace
