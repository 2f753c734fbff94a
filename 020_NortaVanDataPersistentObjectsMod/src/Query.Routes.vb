Imports DevExpress.Xpo

''' <summary>
''' The copy of a query that the routes screen (017 sg_Routes) changes for one send, leaving the stored query as it
''' is.
''' </summary>
Partial Public Class Query

    ''' <summary>
    ''' A new copy of this query in uow. CloneHelper copies the referenced default pivot layout as well; the copy
    ''' keeps this query's layout instead. The helper is not disposed, since that would dispose uow.
    ''' </summary>
    Public Function Clone(uow As Session) As Query
        Dim copy As Query = New NortaVan.Data.PersistentObjects.CloneHelper(uow).Clone(Me)
        If copy.DefaultPivotLayout IsNot Nothing AndAlso copy.DefaultPivotLayout IsNot DefaultPivotLayout Then
            uow.Delete(copy.DefaultPivotLayout)
            copy.DefaultPivotLayout = DefaultPivotLayout
        End If
        Return copy
    End Function

End Class
