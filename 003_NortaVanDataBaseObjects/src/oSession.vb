' Session subclass carrying three settings that IntBase reads while saving: LogMode, ImportMode
' and ApplyDefaults. The full constructor also sets the locking option and optimistic read
' behaviour.
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo

Public Class oSession
    Inherits Session

    ''' <summary>
    ''' The parameterless constructor leaves these values: LogMode at the enum's zero value, import
    ''' mode off, defaults on.
    ''' </summary>
    Protected Friend LogMode As Core.General.LogMode = 0
    Protected Friend ImportMode As Boolean = False
    Protected Friend ApplyDefaults As Boolean = True

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal DataLayer As IDataLayer, ByVal log As Core.General.LogMode, ByVal ApplyDefaults As Boolean, ByVal ImportMode As Boolean, Optional ByVal LockingOptions As LockingOption = LockingOption.None, Optional ByVal OptimisticLockingReadBehavior As OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.Default)

        MyBase.New(DataLayer)
        MyBase.LockingOption = LockingOptions
        MyBase.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior
        Me.LogMode = log
        Me.ApplyDefaults = ApplyDefaults
        Me.ImportMode = ImportMode
    End Sub

    ''' <summary>
    ''' Overloads hides the base method, so only callers typed as oSession get a nested unit that
    ''' copies the locking option and modification-tracking flag. IntBase then reads LogMode and
    ''' ApplyDefaults from this parent.
    ''' </summary>
    Public Overloads Function BeginNestedUnitOfWork() As NestedUnitOfWork
        Dim nested = MyBase.BeginNestedUnitOfWork()
        With nested
            .LockingOption = MyBase.LockingOption
            .TrackPropertiesModifications = MyBase.TrackPropertiesModifications
        End With
        Return nested
    End Function

End Class
