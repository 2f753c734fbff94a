Imports DevExpress.Xpo

''' <summary>
''' The copy of a template that the routes screen (017 sg_Routes) changes for one send, leaving the stored template
''' as it is.
''' </summary>
Partial Public Class MessageTemplate

    ''' <summary>
    ''' A new copy of this template in uow. CloneHelper copies the referenced query as well; the copy keeps this
    ''' template's query instead, and the caller clones the query itself when it changes it. The helper is not
    ''' disposed, since that would dispose uow.
    ''' </summary>
    Public Function Clone(uow As Session) As MessageTemplate
        Dim copy As MessageTemplate = New NortaVan.Data.PersistentObjects.CloneHelper(uow).Clone(Me)
        If copy.Query IsNot Nothing AndAlso copy.Query IsNot Query Then
            uow.Delete(copy.Query)
            copy.Query = Query
        End If
        Return copy
    End Function

End Class
