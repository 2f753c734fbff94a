Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_InsertChartArea3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartAreaCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartAreaCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartAreaCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartAreaCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBar2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBar2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBar2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBar2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBar3DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBar3DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBar3DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBar3DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarClustered2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarClustered2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarClustered2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarClustered2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarClustered3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarClustered3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarClustered3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarClustered3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarPercentStacked2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarPercentStacked2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarPercentStacked2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarPercentStacked2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarPercentStacked3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarPercentStacked3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarPercentStacked3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarPercentStacked3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarStacked2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarStacked2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarStacked2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarStacked2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarStacked3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarStacked3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBarStacked3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBarStacked3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBoxAndWhisker() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBoxAndWhisker", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBoxAndWhiskerCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBoxAndWhiskerCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBoxAndWhiskerCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBoxAndWhiskerCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBoxAndWhiskerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBoxAndWhiskerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubble() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubble", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubble3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubble3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubble3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubble3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubbleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubbleCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubbleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubbleCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartBubbleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartBubbleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn3DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn3DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn3DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn3DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumn3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumn3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnClustered2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnClustered2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnClustered2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnClustered2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnClustered3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnClustered3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnClustered3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnClustered3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnPercentStacked2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnPercentStacked2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnPercentStacked2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnPercentStacked2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnPercentStacked3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnPercentStacked3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnPercentStacked3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnPercentStacked3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnStacked2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnStacked2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnStacked2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnStacked2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnStacked3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnStacked3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartColumnStacked3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartColumnStacked3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCone() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConePercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConePercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConePercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConePercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartConeStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartConeStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderPercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderPercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderPercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderPercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartCylinderStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartCylinderStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnut2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnut2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnut2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnut2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnut2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnut2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnut2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnut2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnutExploded2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnutExploded2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartDoughnutExploded2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartDoughnutExploded2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartFunnel() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartFunnel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartFunnelCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartFunnelCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartFunnelCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartFunnelCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartFunnelDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartFunnelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHierarchyCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHierarchyCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHierarchyCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHierarchyCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHistogram() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHistogram", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHistogramCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHistogramCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHistogramCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHistogramCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHistogramDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHistogramDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConePercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConePercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConePercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConePercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalConeStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalConeStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderPercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderPercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderPercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderPercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalCylinderStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalCylinderStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidPercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidPercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidPercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidPercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartHorizontalPyramidStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartHorizontalPyramidStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine3DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine3DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine3DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine3DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLine3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLine3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLineCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLineCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLineCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLineCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLineDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLineWithMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLineWithMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartLineWithMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartLineWithMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartOtherCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartOtherCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartOtherCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartOtherCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPareto() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPareto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartParetoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartParetoDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedArea3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedArea3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedArea3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedArea3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedLineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedLineDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedLineWithMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedLineWithMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPercentStackedLineWithMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPercentStackedLineWithMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie3DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie3DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie3DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie3DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPie3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPie3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieExploded2D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieExploded2D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieExploded2DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieExploded2DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieExploded3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieExploded3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPieExploded3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPieExploded3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramid() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidClustered() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidClustered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidClusteredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidClusteredDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidPercentStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidPercentStacked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidPercentStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidPercentStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidStacked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidStacked", resourceCulture)
        End Get
    End Property
End Class
