' Holds the settings of one VoIP phone account as a plain data contract: account type, SIP proxy
' and registration choices, sound options, codec switches, volumes, dialing prefix, credentials
' and bookkeeping fields. Every property is auto-implemented and marked DataMember, so the
' serializer carries each of them, and nothing here checks values or ties one field to another.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports NortaVan.Core.General


Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class VoipAccount


        ''' <summary>
        ''' PhoneAccountType comes from the NortaVan.Core.General import; every other field uses a
        ''' framework type.
        ''' </summary>
        <DataMember> Public Property AccountType As PhoneAccountType

        <DataMember> Public Property AuthorizationName As String
        <DataMember> Public Property SipProxy As String
        <DataMember> Public Property OutBoundProxy As String
        <DataMember> Public Property Lines As Short

        <DataMember> Public Property RegisterToProxy As Boolean
        <DataMember> Public Property AutoRegister As Boolean

        <DataMember> Public Property CaptureSoundDevice As Boolean
        <DataMember> Public Property PlayDialTone As Boolean
        <DataMember> Public Property PlayRingTone As Boolean
        ''' <summary>
        ''' The ring tone is kept as raw bytes inside the contract, so its whole content travels
        ''' with each serialized account.
        ''' </summary>
        <DataMember> Public Property RingTone As Byte()

        <DataMember> Public Property EchoCancel As Boolean
        <DataMember> Public Property AGC As Boolean
        <DataMember> Public Property MicBoost As Boolean
        <DataMember> Public Property ForceInbandDTMF As Boolean

        ''' <summary>
        ''' Each codec is an independent flag, and the class sets no rule about how many may be on
        ''' at once.
        ''' </summary>
        <DataMember> Public Property GSM610 As Boolean
        <DataMember> Public Property iLBC As Boolean
        <DataMember> Public Property G729 As Boolean
        <DataMember> Public Property G711A As Boolean
        <DataMember> Public Property G711U As Boolean

        <DataMember> Public Property SpkVol As Short
        <DataMember> Public Property MicVol As Short

        <DataMember> Public Property AudioIn As Short
        <DataMember> Public Property AudioOut As Short

        <DataMember> Public Property Rights As String
        <DataMember> Public Property UsePrefix As Boolean
        ''' <summary>
        ''' Prefix is a Short number rather than text, so a leading zero cannot be kept; it also
        ''' keeps its value while UsePrefix is off.
        ''' </summary>
        <DataMember> Public Property Prefix As Short
        <DataMember> Public Property Port As Short
        <DataMember> Public Property DESCRIPTION As String
        <DataMember> Public Property UserName As String
        <DataMember> Public Property Password As String
        <DataMember> Public Property Enabled As Boolean

        ''' <summary>
        ''' With no base class, the key, counter and timestamp fields are declared here directly.
        ''' </summary>
        <DataMember> Public Property OID As Guid

        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As Date
        <DataMember> Public Property Updated As Date

    End Class

End Namespace
