' Defines a data-contract copy of an XPO record, filled from the source object by reflection.
' Terminal is the only property this file declares, and the loop treats it like any other public
' property: it picks the OID or the same-named member from the namespace prefix of the property's
' type.
Imports System.Runtime.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class AlgoBoxLog

    ''' <summary>
    ''' If EmailAccount's full name starts with NortaVan.Data.Tables, Terminal receives the source's
    ''' OID. A value SetValue rejects leaves it Nothing.
    ''' </summary>
    <DataMember> _
    Public Property Terminal As EmailAccount

    Public Sub New()
    End Sub

    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        ' Me.GetType() is the runtime type, so a subclass's public properties are filled by this
        ' same loop.
        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    Case bol
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub


End Class
