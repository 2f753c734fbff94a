' Stand-in for the badge's placement settings: the corner of the target it sits at and its shift from there.
Namespace DevExpress.Utils.VisualEffects

    Partial Public Class BadgeProperties
        Public Property Location As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.TopRight
        Public Property Offset As System.Drawing.Point
    End Class

End Namespace
