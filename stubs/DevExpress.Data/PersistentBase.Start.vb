' Stand-in for XPO persistent objects in data binding: the members that a persistent class keeps in public fields (not
' properties) are seen as properties, so that editors bind to them as to the others.
Imports System.ComponentModel
Imports System.Reflection

Namespace DevExpress.Xpo

    <TypeDescriptionProvider(GetType(PersistentFieldsDescriptionProvider))>
    Partial Public Class PersistentBase
    End Class

    Friend Class PersistentFieldsDescriptionProvider
        Inherits TypeDescriptionProvider

        Public Sub New()
            MyBase.New(TypeDescriptor.GetProvider(GetType(Object)))
        End Sub

        Public Overrides Function GetTypeDescriptor(objectType As Type, instance As Object) As ICustomTypeDescriptor
            Return New FieldsTypeDescriptor(MyBase.GetTypeDescriptor(objectType, instance), objectType)
        End Function

        Private Class FieldsTypeDescriptor
            Inherits CustomTypeDescriptor
            Private ReadOnly _type As Type

            Public Sub New(parent As ICustomTypeDescriptor, type As Type)
                MyBase.New(parent)
                _type = type
            End Sub

            Public Overrides Function GetProperties() As PropertyDescriptorCollection
                Return WithFields(MyBase.GetProperties())
            End Function

            Public Overrides Function GetProperties(attributes As Attribute()) As PropertyDescriptorCollection
                Return WithFields(MyBase.GetProperties(attributes))
            End Function

            Private Function WithFields(props As PropertyDescriptorCollection) As PropertyDescriptorCollection
                Dim fields = _type.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If fields.Length = 0 Then Return props
                Dim list = props.Cast(Of PropertyDescriptor)().ToList()
                For Each f In fields
                    If list.Any(Function(p) p.Name = f.Name) Then Continue For
                    list.Add(New FieldDescriptor(f))
                Next
                Return New PropertyDescriptorCollection(list.ToArray())
            End Function
        End Class

        ''' <summary>A public field, seen as a property.</summary>
        Private Class FieldDescriptor
            Inherits PropertyDescriptor
            Private ReadOnly _field As FieldInfo

            Public Sub New(field As FieldInfo)
                MyBase.New(field.Name, Nothing)
                _field = field
            End Sub

            Public Overrides ReadOnly Property ComponentType As Type
                Get
                    Return _field.DeclaringType
                End Get
            End Property

            Public Overrides ReadOnly Property IsReadOnly As Boolean
                Get
                    Return _field.IsInitOnly
                End Get
            End Property

            Public Overrides ReadOnly Property PropertyType As Type
                Get
                    Return _field.FieldType
                End Get
            End Property

            Public Overrides Function CanResetValue(component As Object) As Boolean
                Return False
            End Function

            Public Overrides Function GetValue(component As Object) As Object
                Return _field.GetValue(component)
            End Function

            Public Overrides Sub ResetValue(component As Object)
            End Sub

            Public Overrides Sub SetValue(component As Object, value As Object)
                If TypeOf value Is DBNull Then value = Nothing
                _field.SetValue(component, value)
                OnValueChanged(component, EventArgs.Empty)
            End Sub

            Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
                Return False
            End Function
        End Class
    End Class

End Namespace
