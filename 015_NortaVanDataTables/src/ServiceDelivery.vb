' Declares the service delivery and receipt classes and their detail counterparts, each with the
' same reflection-based constructor that copies values from an XPO persistent object. None of them
' declares properties here, so what gets copied depends on the public properties of the runtime
' type. The classes share no state and can be built in any order.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection


Public Class ServiceDelivery

#Region "Properties"


#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' For each public property of this class or a subclass, the constructor writes the source
    ''' member of the same name. For types whose full name starts with NortaVan.Data.Tables, it
    ''' writes the source's OID instead.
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
        ' Clearing the local only drops this method's reference, and the source object itself is
        ' left unchanged.
        source = Nothing
    End Sub

#End Region

End Class

Public Class ServiceDeliveryDetail


#Region "Properties"


#End Region


#Region "Functions"

Public Sub New()
End Sub

''' <summary>
''' Builds a detail instance the same way. Exceptions are caught per property, so a failed copy
''' leaves that property at its default without stopping the others.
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

Public Class ServiceReceipt


#Region "Properties"


#End Region

#Region "Functions"

Public Sub New()
End Sub

''' <summary>
''' Works the same as ServiceDelivery. A null o passes the CType cast, then each property throws
''' inside the Try, so the result is an instance with only default values.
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

Public Class ServiceReceiptDetail


#Region "Properties"


#End Region


#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' An o that is not an XPCustomObject throws InvalidCastException from the cast. The cast sits
    ''' outside the Try, so the exception reaches the caller.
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
