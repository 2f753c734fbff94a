' A SplitGroup bound to a document manager's container that keeps a per-user settings record. The
' record is a Container row keyed by the group's Name and the current user, and it is found or
' created on first read of Settings. The unit of work behind it opens lazily and is visible to
' derived classes and the assembly, so other code can share the same session.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.BaseObjects

Public Class oSplitGroup
    Inherits SplitGroup

    Public Sub New()
        MyBase.new(UIHelper.Manager.Container)
        ' The container path is taken once, right after the base constructor attaches the group,
        ' and it is never refreshed.
        _BasePath = UIHelper.ContainerPath(Me)
    End Sub

    Public Sub New(ByVal Manager As DevExpress.XtraBars.Docking2010.DocumentManager)
        MyBase.new(Manager.Container)
        _BasePath = UIHelper.ContainerPath(Me)
    End Sub

    Private _uow As oUnitOfWork
    Protected Friend ReadOnly Property uow() As oUnitOfWork
        Get
            ' The first read creates the unit of work, and every later read returns that same
            ' instance.
            If (_uow Is Nothing) Then
                _uow = Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property

    Private _Settings As Data.PersistentObjects.Model.Container
    Private ReadOnly Property Settings() As Data.PersistentObjects.Model.Container
        Get
            If (_Settings Is Nothing) Then
                ' The placeholders are filled in order with the group's Name and the current
                ' user's name.
                Dim Criteria = "Name=? and User=?"
                Dim f As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(Criteria, Me.Name, My.User.Name)
                Dim uow = Me.uow
                _Settings = CType(uow, DevExpress.Xpo.Session).FindObject(Of NortaVan.Data.PersistentObjects.Model.Container)(f)
                ' If the lookup finds nothing, a Container is created in the shared unit of work,
                ' given the same Name and User values, and saved. The cached value is then
                ' returned on later reads, even if the Name changes.
                If (_Settings Is Nothing) Then
                    _Settings = New NortaVan.Data.PersistentObjects.Model.Container(CType(uow, DevExpress.Xpo.Session))
                    _Settings.Name = Me.Name
                    _Settings.User = My.User.Name
                    _Settings.Save()
                End If
            End If
            Return _Settings
        End Get
    End Property

    Private _BasePath As String
    Private ReadOnly Property BasePath() As String
        Get
            Return _BasePath
        End Get
    End Property
End Class
