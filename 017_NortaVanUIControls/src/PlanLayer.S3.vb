Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class PlanLayer

    ''' <summary>
    ''' What a plan layer is used for on the routes map: the route being put in order, or a route watched beside it.
    ''' </summary>
    Public Enum LayerType As Integer
        SequencePlan
        MonitorPlan
    End Enum

    ''' <summary>What this layer is used for (uc_Routes picks the layers by it when stops move between routes).</summary>
    Public Property TypeOflayer As LayerType

    ''' <summary>The class of the row the layer draws: a route.</summary>
    Public ReadOnly Property BindingType As Type
        Get
            Return GetType(Route)
        End Get
    End Property

End Class
