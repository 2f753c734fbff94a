' Stand-in for DevExpress.Xpo's OptimisticLockingReadBehaviorAttribute: how a class's objects are read back when their lock field moved (026 ConnectionHelper.CheckOptimistickLocking adds it).
Namespace DevExpress.Xpo

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class OptimisticLockingReadBehaviorAttribute
        Inherits Attribute

        Public Sub New(behavior As OptimisticLockingReadBehavior, trackPropertiesModifications As Boolean)
            Me.Behavior = behavior
            Me.TrackPropertiesModifications = trackPropertiesModifications
        End Sub

        Public ReadOnly Property Behavior As OptimisticLockingReadBehavior
        Public ReadOnly Property TrackPropertiesModifications As Boolean

    End Class

End Namespace
