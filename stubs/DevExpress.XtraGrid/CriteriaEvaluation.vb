' Stand-in helper for the XtraGrid filters: a view's criteria evaluated over one row by Data.Filtering.
Imports DevExpress.Data.Filtering

Namespace DevExpress.XtraGrid

    Friend Module CriteriaEvaluation

        ''' Evaluates criteria over a row whose fields are read by name through the view's columns.
        Public Function Evaluate(criteria As CriteriaOperator, readField As Func(Of String, Object)) As Object
            Throw New NotSupportedException()
        End Function

    End Module

End Namespace
