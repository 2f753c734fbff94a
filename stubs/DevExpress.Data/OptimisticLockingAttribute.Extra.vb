' Stand-in for DevExpress.Xpo.OptimisticLockingAttribute: the LockingKind that NortaVan's 026 ConnectionHelper sets on the classes it locks.
Namespace DevExpress.Xpo

    Partial Public NotInheritable Class OptimisticLockingAttribute

        Public Property LockingKind As OptimisticLockingBehavior = OptimisticLockingBehavior.ConsiderOptimisticLockingField

    End Class

End Namespace
