' A SlideGroup bound to a document manager's container that keeps a per-user settings record. The
' record is a Container row keyed by the group's Name and the current user, and it is loaded or
' created through a lazily opened unit of work. Reading Settings first creates the unit of work if
' needed. The container path is captured once, at construction.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.BaseObjects

Public Class oSlideGroup
    Inherits SlideGroup

    Public Sub New()
        MyBase.new(UIHelper.Manager.Container)
        ' The path is computed from Me after the base constructor has run, and it is not
        ' recomputed later.
        _BasePath = UIHelper.ContainerPath(Me)
    End Sub

    Public Sub New(ByVal Manager As DevExpress.XtraBars.Docking2010.DocumentManager)
        MyBase.new(Manager.Container)
        _BasePath = UIHelper.ContainerPath(Me)
    End Sub

    Private _uow As oUnitOfWork
    Private ReadOnly Property uow() As oUnitOfWork
        Get
            ' The unit of work is created on first read and then reused, so the settings lookup
            ' and the save share one session.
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
                ' The two positional parameters bind to Me.Name and then My.User.Name. For
                ' example, a group named Main matches only the row whose Name is Main and whose
                ' User is the current user's name.
                Dim Criteria = "Name=? and User=?"
                Dim f As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(Criteria, Me.Name, My.User.Name)
                Dim uow = Me.uow
                _Settings = CType(uow, DevExpress.Xpo.Session).FindObject(Of NortaVan.Data.PersistentObjects.Model.Container)(f)
                ' When no row matches, a new Container is created in the same unit of work,
                ' stamped with the name and user, and saved. The result is cached, so renaming the
                ' group afterwards does not re-key it.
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
