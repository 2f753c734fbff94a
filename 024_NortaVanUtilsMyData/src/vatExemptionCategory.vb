''' <summary>
''' Pairs an integer VAT exemption code with its description, as filled by vatExemptionCategories.
''' </summary>
Public Class vatExemptionCategoryItem
    Public Code As Integer
    Public Description As String
End Class
