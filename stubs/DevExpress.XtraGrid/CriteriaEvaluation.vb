' Stand-in helper for the XtraGrid filters: a view's criteria evaluated over one row by Data.Filtering's evaluator.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers

Namespace DevExpress.XtraGrid

    Friend Module CriteriaEvaluation

        ''' Evaluates criteria over a row whose fields are read by name through the view's columns (unbound ones too).
        Public Function Evaluate(criteria As CriteriaOperator, readField As Func(Of String, Object)) As Object
            Return New CriteriaEvaluator(Nothing).Evaluate(New RowFields(readField), criteria)
        End Function

        Public Function IsTrue(value As Object) As Boolean
            Return CriteriaEvaluator.IsTrue(value)
        End Function

        ''' A row seen as a dictionary of its fields, which the evaluator reads by name.
        Private Class RowFields
            Inherits Hashtable

            Private ReadOnly _readField As Func(Of String, Object)

            Public Sub New(readField As Func(Of String, Object))
                _readField = readField
            End Sub

            Public Overrides Function Contains(key As Object) As Boolean
                Return TypeOf key Is String
            End Function

            Public Overrides Function ContainsKey(key As Object) As Boolean
                Return TypeOf key Is String
            End Function

            Default Public Overrides Property Item(key As Object) As Object
                Get
                    Return _readField(CStr(key))
                End Get
                Set(value As Object)
                End Set
            End Property
        End Class

    End Module

End Namespace
