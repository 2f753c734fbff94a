' Carries a shipment's route, day and items in a serializable form on top of GuidBase. It fills
' itself from an XPO persistent object by copying same-named members through reflection.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.Serialization.DataContract()>
Public Class Shipment
    Inherits GuidBase

#Region "Properties"

    <System.Runtime.Serialization.DataMember()>
    Public Property Route As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property Day As Date

    <System.Runtime.Serialization.DataMember()>
    Public Property Items As String

#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Route is a System.Guid and Day a Date, so both go through the by-name branch. Only property
    ''' types whose full name starts with NortaVan.Data.Tables take the source OID.
    ''' </summary>
    Public Sub New(o As Object)
        Dim isTrue As Boolean = True
        Dim objType As System.Type = Me.GetType()
        Dim source As XPCustomObject = CType(o, XPCustomObject)
        For Each prop As PropertyInfo In objType.GetProperties()
            Try
                Dim target As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    target.SetValue(Me, source.GetMemberValue(prop.Name))
                ElseIf isTableType = isTrue Then
                    target.SetValue(Me, source.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        source = Nothing
    End Sub

#End Region

End Class
