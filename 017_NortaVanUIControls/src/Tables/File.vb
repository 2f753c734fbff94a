' Has the same shape as Excel: a description and raw byte content on top of GuidBase.
' DataContractSerializer writes Content as base64, and a Content of Nothing as a nil element.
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
    Public Class File
        Inherits GuidBase

        <DataMember()>
        Property Description As String

        <DataMember()>
        Property Content As Byte()

    End Class

End Namespace
