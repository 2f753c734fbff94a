Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables
''' <summary>
''' Has no base class, so every serialized field is declared here.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class Audit

    ''' <summary>
    ''' Fully qualified so the name cannot resolve to the System.Action delegate.
    ''' </summary>
    <DataMember>
    Public Property Action As NortaVan.Core.General.Action
    <DataMember>
    Public Property ActionDate As Date
    <DataMember>
    Public Property Machine As String
    <DataMember>
    Public Property User As String
    <DataMember>
    Public Property Table As String
    <DataMember>
    Public Property G As Guid
    <DataMember>
    Public Property I As Long
    <DataMember>
    Public Property Oid As Integer

End Class

End Namespace
