' Wraps the User passed to the constructor and reports that user's role. HasAdditionalUsageRights
' is a constant False, and GetTableRights has an empty body, so it returns Nothing.
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General

Public Class UserRightsHelper
    Protected _User As User
    Public Sub New(User As User)
        _User = User
    End Sub
    Public ReadOnly Property Role As NortaVan.Core.General.UserRole
        Get
            Return _User.Role
        End Get
    End Property
    Public Class UserRights
        Private _AllowAdd
    End Class
    Public ReadOnly Property HasAdditionalUsageRights As Boolean
        Get
            Return False
        End Get
    End Property
    Public Function GetTableRights(infos As DevExpress.Xpo.Metadata.ReflectionClassInfo)

    End Function
End Class
