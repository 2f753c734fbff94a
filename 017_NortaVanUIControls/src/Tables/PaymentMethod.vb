' Data contract extending Auxiliary with payment terms text and a MyDataCode that references
' another PaymentMethod instance.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PaymentMethod
    Inherits Auxiliary

    <DataMember>
    Public Property Terms As String

    <DataMember>
    Public Property MyDataCode As NortaVan.UI.Controls.Tables.PaymentMethod

End Class
End Namespace
