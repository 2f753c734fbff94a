' Defines a serializable customer record and a constructor that flattens an XPO persistent object
' into it by reflection. Each public property, inherited ones included, is filled from the source
' member with the same name. References to persistent model objects are reduced to their OID Guid,
' and Image properties are left unset. Any property whose lookup or assignment throws keeps its
' default value.
Imports System.Drawing
Imports System.Runtime.Serialization
Imports DevExpress.Xpo
Imports NortaVan.Core.General


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Customer
    Inherits GuidBase

    Sub New()
    End Sub

    ''' <summary>
    ''' The argument must be an XPCustomObject, because the cast sits outside the per-property Try
    ''' and throws otherwise.
    ''' </summary>
    Public Sub New(ByVal o As Object)

        Dim xModelType As Type = Me.[GetType]()
        Dim xPersistenBaseCode As XPCustomObject = CType(o, XPCustomObject)

        For Each zProp As System.Reflection.PropertyInfo In xModelType.GetProperties()
            ' Traces each visited property name; Debug output appears only in builds with DEBUG
            ' defined.
            Debug.WriteLine(zProp.Name)
            Try
                Dim xCurrentProperty = xModelType.GetProperty(zProp.Name)
                Dim xModelAssembly = xModelType.Assembly
                ' Properties whose own type is in NortaVan.Data.Tables get the OID of the source
                ' object itself, not of a related member.
                If zProp.PropertyType.FullName.StartsWith("NortaVan.Data.Tables") Then
                    xCurrentProperty.SetValue(Me, xPersistenBaseCode.GetMemberValue("OID"))
                Else
                    ' Images such as Photo are not copied and stay Nothing after construction.
                    If zProp.PropertyType.FullName = "System.Drawing.Image" Then
                        Continue For
                    End If

                    ' The source's XPO metadata decides whether the member is a reference to a
                    ' model object; this property's own type does not.
                    If xPersistenBaseCode.ClassInfo.GetPersistentMember(zProp.Name).MemberType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
                        ' Example: if the source's Region references an object with OID g, Region
                        ' becomes g; if that reference is Nothing, Region becomes Guid.Empty. The
                        ' nested GetMemberValue call is late-bound on Object.
                        If Not Object.Equals(xPersistenBaseCode.GetMemberValue(zProp.Name), Nothing) Then
                            xCurrentProperty.SetValue(Me, xPersistenBaseCode.GetMemberValue(zProp.Name).GetMemberValue("OID"))
                        Else
                            xCurrentProperty.SetValue(Me, Guid.Empty)
                        End If
                    Else
                        ' Plain values are assigned as they are; a type mismatch throws inside
                        ' SetValue and is swallowed, which leaves the default.
                        xCurrentProperty.SetValue(Me, xPersistenBaseCode.GetMemberValue(zProp.Name))
                    End If
                End If
            Catch zEx As Exception
            End Try

        Next

    End Sub

    ''' <summary>
    ''' When filled from a model-object reference, Guid-typed properties like this hold the related
    ''' object's OID, or Guid.Empty if the reference was empty.
    ''' </summary>
    <DataMember()>
    Public Property Branch As Guid


    <DataMember()>
    Public Property Title As Core.General.TitleOfCourtesy

    <DataMember()>
    Public Property FirstName As String

    <DataMember()>
    Public Property LastName As String

    <DataMember()>
    Public Property Gender As PersonGender

    <DataMember()>
    Public Property BirthDate As DateTime

    <DataMember()>
    Public Property Region As Guid


    <DataMember()>
    Public Property Address As String

    <DataMember()>
    Public Property AreaCode As String

    <DataMember()>
    Public Property HomePhone As String

    <DataMember()>
    Public Property MobilePhone As String

    <DataMember()>
    Public Property WorkPhone As String

    <DataMember()>
    Public Property OtherPhone As String

    <DataMember()>
    Public Property ExtraPhone1 As String

    <DataMember()>
    Public Property ExtraPhone2 As String

    <DataMember()>
    Public Property Remark1 As String

    <DataMember()>
    Public Property Remark2 As String

    <DataMember()>
    Public Property Remark3 As String

    ''' <summary>
    ''' Declared for serialization, but the object-converting constructor never fills it.
    ''' </summary>
    <DataMember()>
    Public Property Photo As Image

    <DataMember()>
    Public Property Discount As Decimal

    <DataMember()>
    Public Property eMail As String

    <DataMember()>
    Public Property Website As String

    <DataMember()>
    Public Property Facebook As String

    <DataMember()>
    Public Property GooglePlus As String

    <DataMember()>
    Public Property Twitter As String

    <DataMember()>
    Public Property Pricelist As Guid


    <DataMember()>
    Public Property Profession As Guid


    <DataMember()>
    Public Property TaxOffice As Guid


    <DataMember()>
    Public Property Vat As String

    <DataMember()>
    Public Property Floor As Guid

    <DataMember()>
    Public Property Active As Boolean

    <DataMember()>
    Public Property FoundAs As String

    <DataMember()>
    Public Property UserRate As Decimal

    <DataMember()>
    Public Property TaxStatus As TaxStatuses


    <DataMember()>
    Public Property Advertisement As Guid


    <DataMember()>
    Public Property Lat As String

    <DataMember()>
    Public Property Lon As String

    <DataMember()>
    Public Property Pets As Boolean

    <DataMember()>
    Public Property AllowMessages As Boolean

    <DataMember()>
    Public Property DoorBell As String

    <DataMember()>
    Public Property Firm As String

    <DataMember()>
    Public Property Wholesale As Boolean


    <DataMember()>
    Public Property Collaborator As Guid

    <DataMember()>
    Public Property Elevator As Boolean

    <DataMember()>
    Public Property Bank As Guid

    <DataMember()>
    Public Property IBAN As String


    <DataMember()>
    Public Property Evaluation As Guid


    <DataMember()>
    Public Property PaymentMethod As Guid


    <DataMember()>
    Public Property Directions As String

    <DataMember()>
    Public Property MainAddress As Guid

    <DataMember()>
    Public Property AllowPhoneCalls As Boolean

    <DataMember()>
    Public Property Perfume As Boolean


End Class
