' Holds a collaborator's firm, contact, messaging, commission and warehouse settings as a data
' contract, with each DataMember property serialized alongside what Auxiliary adds. Besides the
' empty constructor, a second constructor fills every public property, inherited ones too, by
' reflection from a DevExpress XPO object, reading each value by property name.
Imports System.Runtime.Serialization

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Collaborator
    Inherits Auxiliary

    <DataMember>
    Public Property Firm As String
    <DataMember>
    Public Property JobTitle As String
    <DataMember>
    Public Property Phone_1 As String
    <DataMember>
    Public Property Phone_2 As String
    <DataMember>
    Public Property Label As String
    <DataMember>
    Public Property AllowUpdateStorage As Boolean
    ''' <summary>
    ''' System.Guid is outside the NortaVan.Data.Tables namespace, so the copying constructor fills
    ''' Customer and Warehouse from same-named source members rather than from the OID.
    ''' </summary>
    <DataMember>
    Public Property Customer As Guid
    <DataMember>
    Public Property Commision As Decimal
    <DataMember>
    Public Property IncludesTax As Boolean
    <DataMember>
    Public Property SmsSender As String
    <DataMember>
    Public Property ViberSender As String
    <DataMember>
    Public Property Warehouse As Guid
    <DataMember>
    Public Property OwnNumbering As Boolean
    <DataMember>
    Public Property PrintPackingLabel As Boolean
    <DataMember>
    Public Property Code_2 As String
    <DataMember>
    Public Property UseCategoryCode2 As Boolean


    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The argument must be an XPCustomObject: any other type makes the cast throw outside the Try,
    ''' while Nothing leaves every property at its default.
    ''' </summary>
    Sub New(ByVal o As Object)

        Dim reference As Boolean = True

        Dim objType As Type = Me.GetType
        Dim xPO As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        ' Me.GetType is the runtime type, so properties declared in Auxiliary are filled too, and
        ' a property whose read or set fails keeps its default.
        For Each prop As System.Reflection.PropertyInfo In objType.GetProperties

            Try

                Dim objProp As System.Reflection.PropertyInfo = objType.GetProperty(prop.Name)
                Dim asembly As System.Reflection.Assembly = objType.Assembly

                ' Properties typed in the NortaVan.Data.Tables namespace take the source's OID
                ' rather than a same-named member.
                Select Case prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case reference
                        objProp.SetValue(Me, xPO.GetMemberValue("OID"))

                    Case Else
                        objProp.SetValue(Me, xPO.GetMemberValue(prop.Name))

                End Select

            Catch ex As Exception

            End Try

        Next

        xPO = Nothing

    End Sub


End Class
