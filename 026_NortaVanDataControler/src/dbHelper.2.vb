' Finds a table's default record through the Defaults table, whose entries are keyed by table name
' and hold the default row's key in Value. GetDefaultValue loads that row, while IsDefault
' compares a row's OID against it using late binding.
Option Strict Off
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model

Partial Public Class dbHelper


    Partial Public Class Defaults

        Public Shared Function GetDefaultValue(ByVal Session As Session, ByVal Table As String) As XPCustomObject
            Dim RetValue As XPCustomObject = Nothing
            Try
                Dim classinfo As DevExpress.Xpo.Metadata.XPClassInfo = dbHelper.ClassInfos(Table)
                ' A PersistentAttribute MapTo name takes precedence over TableName as the Defaults
                ' key.
                Dim PAtt As DevExpress.Xpo.PersistentAttribute = classinfo.FindAttributeInfo("PersistentAttribute")
                Dim TName As String = Nothing
                If Not Object.Equals(PAtt, Nothing) Then
                    TName = PAtt.MapTo
                Else
                    TName = classinfo.TableName
                End If
                Dim rv As Object = Session.GetObjectByKey(Of NortaVan.Data.BaseObjects.Model.Defaults)(TName)
                If Not Object.Equals(rv, Nothing) Then
                    ' True forces a reload from the database instead of returning a cached
                    ' instance.
                    RetValue = Session.GetObjectByKey(classinfo, rv.Value, True)
                Else
                    ' Without a Defaults entry, the row keyed by Guid.Empty is requested instead.
                    RetValue = Session.GetObjectByKey(classinfo, Guid.Empty, True)
                End If
            Catch ex As Exception
                Throw ex
            End Try
            Return RetValue
        End Function

        Public Shared Function IsDefault(ByVal Row As Object) As Boolean
            Dim RetValue As Boolean = False
            Try
                ' Row's members resolve at run time, so a Row lacking Session or ClassInfo throws.
                Dim Session As Session = CType(Row, Object).Session
                Dim Tname As String = CType(CType(Row, Object).ClassInfo, Object).TableName
                Dim rv = CType(Session.GetObjectByKey(GetType(NortaVan.Data.BaseObjects.Model.Defaults), Tname), NortaVan.Data.BaseObjects.Model.Defaults)
                If Not Object.Equals(rv, Nothing) Then
                    ' A missing Defaults entry leaves the result False.
                    RetValue = Object.Equals(rv.Value, CType(Row, Object).GetMemberValue("OID"))
                End If
            Catch ex As Exception
                Throw ex
            End Try
            Return RetValue
        End Function

    End Class

End Class
