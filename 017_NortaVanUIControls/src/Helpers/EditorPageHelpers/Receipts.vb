Imports NortaVan.UI.BaseObjects

Namespace Helpers.EditorPageHelpers

    ''' <summary>
    ''' Editor page helper that the receipt indexes hand to ShowEditor for a carpet receipt. The page
    ''' keeps its own buttons; the receipt's work is done by RecordEditors.Receipt.
    ''' </summary>
    Public Class Receipts
        Inherits EditorPageHelper

        Public Sub New(ByVal Page As EditorPage)
            MyBase.New(Page)
        End Sub

    End Class

End Namespace
