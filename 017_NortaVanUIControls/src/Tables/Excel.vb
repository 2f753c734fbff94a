' Stores a described binary blob on top of GuidBase; Content is a byte array, which
' DataContractSerializer writes out as a base64 string.
Option Explicit On
Option Infer Off
Option Strict On

Imports DevExpress.Xpo
Imports System.Runtime.Serialization
Imports NortaVan.UI.Controls.TableOperations

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class Excel
        Inherits GuidBase

        <DataMember()>
        Property Description As String

        <DataMember()>
        Property Content As Byte()

    End Class

End Namespace
