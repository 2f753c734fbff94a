' Holds one mail account's settings as a plain data contract: SMTP, POP and IMAP endpoints,
' credentials, demo routing and bookkeeping fields. Every property is an auto-property with no
' logic and carries DataMember, so each one is serialized under its own property name, and
' renaming a property changes the serialized form.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.Serialization

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports NortaVan.UI.Controls.TableOperations
Imports System.ComponentModel

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class EmailAccount

        <DataMember()>
        Property FullName As String

        <DataMember()>
        Property DisplayName As String

        <DataMember()>
        Property SmtpServer As String

        ''' <summary>
        ''' UInt16 keeps the port within 0 to 65535, the TCP port range; a port that is never set
        ''' serializes as 0.
        ''' </summary>
        <DataMember()>
        Property SmtpPort As UInt16

        <DataMember()>
        Property PopServer As String

        <DataMember()>
        Property PopPort As UInt16

        <DataMember()>
        Property UseSSL As Boolean

        <DataMember()>
        Property Priority As UInt16

        ''' <summary>
        ''' Unlike the ports and Priority, this is a signed Int16, so negative values are stored and
        ''' serialized unchanged.
        ''' </summary>
        <DataMember()>
        Property CheckEvery As Int16

        <DataMember()>
        Property ImapServer As String

        <DataMember()>
        Property ImapPort As UInt16

        <DataMember()>
        Property UseIMAP As Boolean

        <DataMember()>
        Property DemoMode As Boolean

        <DataMember()>
        Property DemoRecipient As String

        <DataMember()>
        Property DESCRIPTION As String

        <DataMember()>
        Property UserName As String

        <DataMember()>
        Property Password As String

        <DataMember()>
        Property Enabled As Boolean

        ''' <summary>
        ''' The class does not inherit GuidBase, so it declares its own key, counter and timestamp
        ''' fields; an unset OID serializes as Guid.Empty and unset dates as DateTime.MinValue.
        ''' </summary>
        <DataMember()>
        Property OID As Guid

        <DataMember()>
        Property Counter As Int64

        <DataMember()>
        Property Created As DateTime

        <DataMember()>
        Property Updated As DateTime

    End Class

End Namespace
