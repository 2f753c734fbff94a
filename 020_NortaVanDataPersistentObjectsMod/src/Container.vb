''' <summary>
''' Maps XPO rows of the Containers table, keyed by the Name string, with a User column. Optimistic
''' locking is off, so concurrent saves are not checked for conflicting versions. The parameterless
''' constructor binds new instances to Session.DefaultSession; the other binds them to a given
''' session.
''' </summary>
<DevExpress.Xpo.OptimisticLocking(False)> _
<DevExpress.Xpo.Persistent("Containers")> _
Public Class Container
    Inherits DevExpress.Xpo.XPBaseObject

    Dim fName As String
    <DevExpress.Xpo.Key()> _
    Public Property Name() As String
        Get
            Return fName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Name", fName, value)
        End Set
    End Property
    Private fUser As String
    Public Property User() As String
        Get
            Return fUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue("User", fUser, value)
        End Set
    End Property

    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
