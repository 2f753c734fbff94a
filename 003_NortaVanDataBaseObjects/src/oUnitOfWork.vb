' UnitOfWork subclass with the same three save settings plus a user name. Its full constructor
' turns on property modification tracking, which IntBase.OnSaving needs to see old values and
' build change entries.
Imports DevExpress.Xpo

Public Class oUnitOfWork
    Inherits UnitOfWork

    Public LogMode As Core.General.LogMode = 0
    Public ImportMode As Boolean = False
    Public ApplyDefaults As Boolean = True
    ''' <summary>
    ''' Taken from the current user when the unit is constructed, unless the full constructor
    ''' replaces it.
    ''' </summary>
    Public User As String = Environment.UserName

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Leaves the settings at their field defaults and does not turn on modification tracking,
    ''' unlike the full constructor.
    ''' </summary>
    Public Sub New(ByVal Datalayer As DevExpress.Xpo.IDataLayer)
        MyBase.New(Datalayer)
    End Sub

    Public Sub New(ByVal DataLayer As DevExpress.Xpo.IDataLayer, ByVal log As Core.General.LogMode, ByVal User As String, ByVal ApplyDefaults As Boolean, ByVal ImportMode As Boolean, Optional ByVal LockingOptions As LockingOption = LockingOption.None, Optional ByVal OptimisticLockingReadBehavior As OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.Default)
        MyBase.New(DataLayer)
        MyBase.LockingOption = LockingOptions
        MyBase.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior
        Me.LogMode = log
        Me.ApplyDefaults = ApplyDefaults
        Me.ImportMode = ImportMode
        TrackPropertiesModifications = True
        Me.User = User
    End Sub

    ''' <summary>
    ''' Unlike oSession's version, this also copies the optimistic read behaviour.
    ''' IntBase.KeepFullLog still returns None for a nested unit whose parent is an oUnitOfWork.
    ''' </summary>
    Public Overloads Function BeginNestedUnitOfWork() As NestedUnitOfWork
        Dim nested = MyBase.BeginNestedUnitOfWork()
        With nested
            .LockingOption = MyBase.LockingOption
            .TrackPropertiesModifications = MyBase.TrackPropertiesModifications
            .OptimisticLockingReadBehavior = MyBase.OptimisticLockingReadBehavior
        End With
        Return nested
    End Function

End Class
