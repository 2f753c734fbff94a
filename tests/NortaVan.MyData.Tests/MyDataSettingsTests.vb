''' <summary>
''' The rules that decide whether a document's lines may be sent to myDATA under its type.
''' </summary>
Public Class MyDataSettingsTests

    <Fact>
    Public Sub Classification_OnlyThoseOfTheTypePass()
        ' A services invoice takes service income, not sales of goods.
        Assert.False(MyDataSettings.CompareIncomeClassification(invoiceType.inv_2_1, New List(Of incomeClassification) From {incomeClassification.category1_3}))
        Assert.True(MyDataSettings.CompareIncomeClassification(invoiceType.inv_2_1, New List(Of incomeClassification) From {incomeClassification.category1_3, incomeClassification.category1_1}))
        ' A document without lines has nothing to refuse; a type with no income (a delivery note) refuses any.
        Assert.False(MyDataSettings.CompareIncomeClassification(invoiceType.inv_1_1, New List(Of incomeClassification)))
        Assert.True(MyDataSettings.CompareIncomeClassification(invoiceType.inv_9_3, New List(Of incomeClassification) From {incomeClassification.category1_1}))
    End Sub

    <Fact>
    Public Sub Codes_RetailAndWholesaleDoNotMix()
        Assert.False(MyDataSettings.CompareIncomeClassificationCodes(invoiceType.inv_11_2, New List(Of incomeClassificationCodes) From {incomeClassificationCodes.E3_561_003}))
        Assert.True(MyDataSettings.CompareIncomeClassificationCodes(invoiceType.inv_11_2, New List(Of incomeClassificationCodes) From {incomeClassificationCodes.E3_561_001}))
        Assert.True(MyDataSettings.CompareIncomeClassificationCodes(invoiceType.inv_1_1, New List(Of incomeClassificationCodes) From {incomeClassificationCodes.E3_561_003}))
        ' An intra-community sale carries only its own code.
        Assert.True(MyDataSettings.CompareIncomeClassificationCodes(invoiceType.inv_1_2, New List(Of incomeClassificationCodes) From {incomeClassificationCodes.E3_561_001}))
    End Sub

    <Fact>
    Public Sub CheckAFM_TakesOnlyNineDigitsWithTheirCheckDigit()
        Assert.True(TaxisTools.CheckAFM("123456783"))
        Assert.True(TaxisTools.CheckAFM("800000002"))
        Assert.False(TaxisTools.CheckAFM("123456789"))
        Assert.False(TaxisTools.CheckAFM("000000000"))
        Assert.False(TaxisTools.CheckAFM("12345678"))
        Assert.False(TaxisTools.CheckAFM("12345678A"))
    End Sub

End Class
