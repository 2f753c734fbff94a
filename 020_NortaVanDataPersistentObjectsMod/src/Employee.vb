' Stores an employee's login as an eMail and Password pair in the Employees table, with GuidBase
' supplying the key; both properties write through SetPropertyValue so XPO tracks changes.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model


<Persistent("Employees")>
Public Class Employee
    Inherits GuidBase

    Private feMail As String
    Private fPassword As String

    ''' <summary>
    ''' The unique index idx_email makes the database reject a second Employee with the same eMail
    ''' when the session commits.
    ''' </summary>
    <Indexed(Name:="idx_email", Unique:=True)> Public Property eMail As String
        Get
            Return feMail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eMail", feMail, value)
        End Set
    End Property
    Public Property Password As String
        Get
            Return fPassword
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Password", fPassword, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
