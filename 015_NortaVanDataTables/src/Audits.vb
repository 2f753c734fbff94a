' Builds plain objects from DevExpress XPO persistent objects by reflection. Each class has an
' empty constructor and a constructor that takes an XPCustomObject. That constructor walks the
' class's public properties and copies the source member of the same name into each one. A
' property whose type name starts with "NortaVan.Data.Tables" gets the source's "OID" member
' instead. Any property that fails to copy is skipped and keeps its default value.
Option Strict On
Option Explicit On
Imports DevExpress.Xpo
Imports System.Drawing
Imports System.Reflection
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Public Class Audit

    ''' <summary>
    ''' Leaves every property at its type default, for callers that set values themselves.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gets its result by looking up each property by name on the source, so a property is filled
    ''' only where the source has a member with the same name and a value of a matching type.
    ''' </summary>
    Public Sub New(o As Object)
        ' Because this is True, the ElseIf below holds for every table-typed property, which gives
        ' a plain two-way split.
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        ' The cast is outside the Try, so a source that is not an XPCustomObject throws
        ' InvalidCastException to the caller. Nothing passes the cast, but then every
        ' GetMemberValue fails inside the Try and all properties keep their defaults.
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        ' Uses the runtime type, so derived or inherited public properties are included too.
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            ' Each property has its own Try, so a missing member, an ambiguous name or a type
            ' mismatch in SetValue skips only that property and the loop goes on.
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                ' Only the full type name prefix is tested, so a Guid property (FullName
                ' "System.Guid") takes the first branch even when it holds a key.
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    ' A table-typed property receives the value of the source object's own "OID"
                    ' member.
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        ' Clears only the local variable; the caller's object is not changed.
        xpObject = Nothing
    End Sub

End Class

Public Class Bank

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Uses the same reflective copy as Audit, with the same per-property skipping on failure.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        xpObject = Nothing
    End Sub

End Class

Public Class BankAccount

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Same copy rules as Audit: the source must be an XPCustomObject, or the cast throws before
    ''' any property is read.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        xpObject = Nothing
    End Sub

End Class

''' <summary>
''' DataContract means DataContractSerializer writes only the members marked DataMember, so a new
''' property needs that attribute to be serialized.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Branch
    Inherits Auxiliary

    ''' <summary>
    ''' Guid keys are copied only when the source member value is already a Guid. Otherwise SetValue
    ''' throws, the Catch swallows it, and the property stays Guid.Empty.
    ''' </summary>
    <DataMember()> Public Property Company As Guid
    <DataMember()> Public Property Title As String
    <DataMember()> Public Property City As Guid
    <DataMember()> Public Property Address As String
    <DataMember()> Public Property AreaCode As String
    <DataMember()> Public Property Lat As String
    <DataMember()> Public Property Lon As String
    <DataMember()> Public Property FoundAs As String
    <DataMember()> Public Property Phone As String
    <DataMember()> Public Property Fax As String
    <DataMember()> Public Property Collaborator As Guid
    <DataMember()> Public Property TaxStatus As TaxStatuses
    <DataMember()> Public Property SmsSender As String
    <DataMember()> Public Property ViberSender As String
    <DataMember()> Public Property Phone2 As String
    <DataMember()> Public Property Phone3 As String
    <DataMember()> Public Property Phone4 As String
    <DataMember()> Public Property UseSpecificForm As Boolean
    <DataMember()> Public Property DefaultSerie As Guid
    ''' <summary>
    ''' SetValue does not convert numbers. If the source returns an Integer such as 5,
    ''' ArgumentException is swallowed and this stays 0.
    ''' </summary>
    <DataMember()> Public Property MyDataCode As Short
    <DataMember()> Public Property FiscalPrinter As Guid
    <DataMember()> Public Property BackupFiscalPrinter As Guid
    <DataMember()> Public Property LogoWCD As Image

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Fills Branch's own properties and any public ones inherited from Auxiliary, because
    ''' GetProperties returns both.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        xpObject = Nothing
    End Sub

End Class

Public Class Budget

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reflective copy from an XPO object, as in Audit; a property that cannot be copied keeps its
    ''' default.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        xpObject = Nothing
    End Sub

End Class

Public Class CallLog

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies same-named members from the XPO source; errors on single properties are swallowed.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    ' Here too the source's own "OID" value is what a table-typed property
                    ' receives.
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        xpObject = Nothing
    End Sub

End Class

Public Class Campain

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Same reflective copy as the other classes; passing Nothing leaves every property at its
    ''' default.
    ''' </summary>
    Public Sub New(o As Object)
        Dim checkValue As Boolean = True
        Dim objType As Type = Me.GetType()
        Dim xpObject As XPCustomObject = CType(o, XPCustomObject)
        Dim props As PropertyInfo() = objType.GetProperties()
        For Each prop As PropertyInfo In props
            Try
                Dim targetProp As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue(prop.Name))
                ElseIf isTableType = checkValue Then
                    targetProp.SetValue(Me, xpObject.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        ' Clearing the local has no effect outside this constructor.
        xpObject = Nothing
    End Sub

End Class
