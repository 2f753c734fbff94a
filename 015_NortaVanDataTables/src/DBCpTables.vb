' Defines plain record classes that can be filled from a stored XPO object by reflection, plus a
' few classes in the Tables namespace that only offer a parameterless constructor. Each copying
' class has an empty constructor and one that takes an object. That constructor converts the
' object to XPCustomObject and then visits every public property of the runtime type. It reads
' each property's value from the source with GetMemberValue under the same name and assigns it
' with PropertyInfo.SetValue. A property whose type's full name starts with NortaVan.Data.Tables
' instead receives the source's "OID" member value. Each property is copied inside its own Try, so
' one failure leaves that property at its default while the rest are still copied, and the source
' object is only read, never written.
Imports DevExpress.Xpo
Imports System.Math
Imports DevExpress.Utils
Imports System.Reflection
Imports NortaVan.Core.General

''' <summary>
''' Record that can be created empty or filled name-for-name from an XPCustomObject by reflection.
''' </summary>
Public Class InterTrans
    ''' <summary>
    ''' Declaring New(o) means VB generates no implicit parameterless constructor, so this empty one
    ''' keeps New InterTrans() available; it leaves every property at its default.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Best-effort copy: the constructor never reports which properties failed, so a partly filled
    ''' instance comes back without any signal to the caller.
    ''' </summary>
    Public Sub New(o As Object)
        ' Me.GetType is the runtime type, so when a derived class is built through this
        ' constructor its own public properties are walked as well.
        Dim t As Type = Me.GetType
        ' The implicit narrowing conversion runs outside the Try, so an argument that isn't an
        ' XPCustomObject makes the constructor throw before any property is set; Nothing converts
        ' without error, but every GetMemberValue below then fails inside the Try and all
        ' properties keep their defaults.
        Dim x As XPCustomObject = o

        ' GetProperties returns public properties, inherited ones included, in no guaranteed
        ' order; each one is read and written on its own, so no assignment depends on another
        ' having run first.
        For Each pInfo As PropertyInfo In t.GetProperties

            ' The Try wraps a single property, so a read-only property, an indexer, a failed read
            ' from the source or a value of the wrong type is skipped silently and the loop moves
            ' on.
            Try
                ' Looks the same property up again by name; GetProperty throws
                ' AmbiguousMatchException when more than one public property shares that name,
                ' such as overloaded indexers, and the Catch then skips it.
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                ' Select Case True runs the first Case whose expression is True, so the Tables
                ' type test is checked before the name-for-name copy.
                Select Case True
                    ' This is a prefix match, so types in NortaVan.Data.Tables.Tables, such as
                    ' UserLayout, also take this branch.
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        ' The value is the source's own "OID" member, read the same way whatever
                        ' the property is called; e.g. a property typed Tables.UserLayout gets
                        ' x.GetMemberValue("OID"), not a member named after the property.
                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        ' Name-for-name copy: a property Foo receives x.GetMemberValue("Foo"), and
                        ' SetValue throws unless the returned value can be assigned to Foo's type.
                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        ' Clears only this local reference; the caller's object is not affected.
        x = Nothing
    End Sub
End Class

Namespace Tables
    ''' <summary>
    ''' Only parameterless construction; there is no copying from a stored object. Its full name
    ''' starts with NortaVan.Data.Tables, so a property of this type on another record takes the
    ''' first branch of the copying constructors.
    ''' </summary>
    Public Class InterTransDetail
        Public Sub New()

        End Sub

    End Class
End Namespace

''' <summary>
''' Filled from a stored object exactly as InterTrans is, with the explicit New() kept for the same
''' reason.
''' </summary>
Public Class HttpLog
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The argument must be Nothing or an XPCustomObject; anything else fails at the conversion
    ''' below.
    ''' </summary>
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy; a property whose read or write throws simply keeps its default value.
''' </summary>
Public Class HttpRequest
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes in this file.
''' </summary>
Public Class HttpResult
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    ' Any property whose type lives under NortaVan.Data.Tables, including the
                    ' Tables classes declared in this file, takes this branch.
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from an XPCustomObject.
''' </summary>
Public Class IncomingPrep
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Building from Nothing completes without error and yields an all-default instance, because
    ''' each GetMemberValue on the null reference throws inside the Try.
    ''' </summary>
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern; properties inherited from a base type are included, since GetProperties
''' returns public inherited members.
''' </summary>
Public Class Incoming
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

Namespace Tables
    ''' <summary>
    ''' Only parameterless construction. Properties of this type on other records match the
    ''' NortaVan.Data.Tables prefix test.
    ''' </summary>
    Public Class UserLayout
        Public Sub New()

        End Sub

    End Class
End Namespace

Namespace Tables
    ''' <summary>
    ''' Only parameterless construction. Properties of this type on other records match the
    ''' NortaVan.Data.Tables prefix test.
    ''' </summary>
    Public Class UserReport
        Public Sub New()

        End Sub

    End Class
End Namespace

Namespace Tables
    ''' <summary>
    ''' Only parameterless construction. Properties of this type on other records match the
    ''' NortaVan.Data.Tables prefix test.
    ''' </summary>
    Public Class PivotLayout
        Public Sub New()

        End Sub

    End Class
End Namespace

''' <summary>
''' Same reflective copy from a stored object.
''' </summary>
Public Class Modification
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        ' Example: for a String property Text, the source's Text member is read
                        ' and assigned; if the source returns an Integer there, SetValue throws
                        ' and Text stays Nothing.
                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class Message
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Reads o only; nothing is written back to the source object.
    ''' </summary>
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from an XPCustomObject.
''' </summary>
Public Class Issue
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        ' Every public property is attempted, including ones without a setter; those fail in
        ' SetValue and are skipped.
        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class IssueType
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        ' The OID read does not depend on pInfo, so every Tables-typed property of
                        ' one IssueType receives the same value.
                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy; a class derived from Note built through this constructor also copies its
''' extra public properties.
''' </summary>
Public Class Note
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern from a stored object.
''' </summary>
Public Class Item
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                ' If this class exposes overloaded indexers, the lookup by name is ambiguous and
                ' throws, and the Catch skips them.
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from an XPCustomObject.
''' </summary>
Public Class Mobile
    Public Sub New()

    End Sub
    ''' <summary>
    ''' A non-XPO argument fails at the conversion, before the loop starts.
    ''' </summary>
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class ItemCategory
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        ' Values are matched by property name alone with no mapping table, so
                        ' renaming a property here or on the source stops that value from being
                        ' carried over.
                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from a stored object.
''' </summary>
Public Class ItemSubCategory
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        ' Each property is handled independently, since GetProperties returns them in no
        ' guaranteed order.
        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern; the empty Catch means nothing is logged when a property fails to copy.
''' </summary>
Public Class Municipality
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from an XPCustomObject.
''' </summary>
Public Class Location
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Each property of the new instance costs one GetMemberValue call on the source, or none when
    ''' the lookup or type test fails first.
    ''' </summary>
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class Log
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        ' Assigning an Object to XPCustomObject without a cast is an implicit narrowing
        ' conversion, which VB only accepts with Option Strict off.
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from a stored object.
''' </summary>
Public Class MailLog
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class MessageTemplate
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same reflective copy from an XPCustomObject.
''' </summary>
Public Class Invoice
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        x = Nothing
    End Sub
End Class

''' <summary>
''' Same copying pattern as the other record classes.
''' </summary>
Public Class MoneyShipment
    Public Sub New()

    End Sub
    Public Sub New(o As Object)
        Dim t As Type = Me.GetType
        Dim x As XPCustomObject = o

        For Each pInfo As PropertyInfo In t.GetProperties

            Try
                Dim pInfo2 As System.Reflection.PropertyInfo = t.GetProperty(pInfo.Name)
                Dim A As System.Reflection.Assembly
                A = t.Assembly
                Select Case True
                    Case pInfo.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")

                        pInfo2.SetValue(Me, x.GetMemberValue("OID"))
                    Case Else

                        pInfo2.SetValue(Me, x.GetMemberValue(pInfo.Name))
                End Select
            Catch ex As Exception
            End Try
        Next
        ' Only drops the local reference; construction is finished and the caller still holds o.
        x = Nothing
    End Sub
End Class
