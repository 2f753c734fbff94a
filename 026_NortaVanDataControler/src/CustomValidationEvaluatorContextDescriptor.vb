' Lets handlers supply their own value for a property while XPO evaluates criteria.
' GetPropertyValue first raises the private fCustomValue event with the property path. If a
' handler sets Handled, its value is returned as is. Otherwise the base XPO lookup runs on the
' source object.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers

Public Class CustomValidationEvaluatorContextDescriptor
    Inherits EvaluatorContextDescriptorXpo

    Public Sub New(ByVal owner As XPClassInfo)
        MyBase.New(owner)
    End Sub
    Public Overrides Function GetPropertyValue(ByVal source As Object, ByVal propertyPath As DevExpress.Data.Filtering.Helpers.EvaluatorProperty) As Object
        ' Handlers are asked first for every property the evaluator reads. With no handlers,
        ' Handled stays False and the base lookup is used.
        Dim args As CustomValueEventArgs = GetCustomValue(propertyPath.PropertyPath)
        If args.Handled Then
            Return args.CustomValue
        End If

        Return MyBase.GetPropertyValue(source, propertyPath)
    End Function

    Private Event fCustomValue As EventHandler(Of CustomValueEventArgs)

    ''' <summary>
    ''' Subscribers are stored on the private fCustomValue event. That event is raised only from
    ''' GetCustomValue.
    ''' </summary>
    Public Custom Event CustomValue As EventHandler(Of CustomValueEventArgs)
        AddHandler(ByVal value As EventHandler(Of CustomValueEventArgs))
            AddHandler fCustomValue, value
        End AddHandler
        RemoveHandler(ByVal value As EventHandler(Of CustomValueEventArgs))
            RemoveHandler fCustomValue, value
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As CustomValueEventArgs)
        End RaiseEvent
    End Event

    Private Function GetCustomValue(ByVal propertyName As String) As CustomValueEventArgs
        ' A new args object is made for each lookup, so one property's Handled flag never carries
        ' over to the next.
        Dim args As CustomValueEventArgs = New CustomValueEventArgs(propertyName)
        RaiseEvent fCustomValue(Me, args)
        Return args
    End Function

End Class
