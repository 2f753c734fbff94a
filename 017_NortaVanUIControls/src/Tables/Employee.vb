' Extends GuidBase with an e-mail and a password, both serialized as data members under their
' property names; the class has no logic of its own.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.Serialization

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports NortaVan.UI.Controls.TableOperations

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class Employee
        Inherits GuidBase

        <DataMember()>
        Property eMail As String

        <DataMember()>
        Property Password As String

    End Class

End Namespace
