' Bank extends Auxiliary with one serializable IBAN string and does no validation.
Imports NortaVan.Core.General
Imports System.Runtime.Serialization

Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class Bank
    Inherits Auxiliary

    <DataMember>
    Public Property IBAN As String

End Class

End Namespace
