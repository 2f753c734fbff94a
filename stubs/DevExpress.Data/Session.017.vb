' Stand-in for XPO's Session: the statements whose parameters are named by position (@p0, @p1…), as the 017 screens send them, given as plain values, and CommitChanges called on an object's Session.
Namespace DevExpress.Xpo

    Partial Public Class Session

        Public Function ExecuteScalar(sql As String, parameterValues As DevExpress.Xpo.DB.QueryParameterCollection) As Object
            Return ExecuteScalar(sql, Nothing, parameterValues)
        End Function

        Public Function ExecuteNonQuery(sql As String, parameterValues As DevExpress.Xpo.DB.QueryParameterCollection) As Integer
            Return ExecuteNonQuery(sql, Nothing, parameterValues)
        End Function

        ''' <summary>The values as plain objects, by the given names (uc_sms_list).</summary>
        Public Function ExecuteQueryWithMetadata(sql As String, parameterNames As String(), parameterValues As IEnumerable(Of Object)) As DevExpress.Xpo.DB.SelectedData
            Return ExecuteQueryWithMetadata(sql, parameterNames, New DevExpress.Xpo.DB.QueryParameterCollection(parameterValues.Select(Function(v) New DevExpress.Data.Filtering.OperandValue(v)).ToArray))
        End Function

    End Class

End Namespace

Namespace DevExpress.Xpo

    Partial Public Class Session

        ''' <summary>
        ''' Commits what the session holds, as the 017 screens call it on an object's Session: a unit of
        ''' work commits its changed objects, another session its open transaction.
        ''' </summary>
        Public Sub CommitChanges()
            If TypeOf Me Is UnitOfWork Then
                DirectCast(Me, UnitOfWork).CommitChanges()
            ElseIf InTransaction Then
                CommitTransaction()
            End If
        End Sub

    End Class

End Namespace
