' Stand-in for the image list of DevExpress ImageCollection: Add gives the index of the image it adds (017's ToolsScreen uses it as an ImageIndex).
Imports System.Drawing

Namespace DevExpress.Utils

    Partial Public Class ImageCollectionImages

        Public Overloads Function Add(image As Image) As Integer
            MyBase.Add(image)
            Return Count - 1
        End Function

    End Class

End Namespace
