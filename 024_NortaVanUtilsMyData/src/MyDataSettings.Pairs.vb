' Builds the table myDATA checks income classifications against: for each invoice type, the
' classifications allowed and the E3 codes allowed with each. NewPairs fills one list through the
' add lambda. Each add call gives every listed type every listed classification, each paired with
' the same set of codes. Pairs builds that list on its first read and then hands every caller the
' same instance.
Imports NortaVan.Core.General.MyData

Partial Public Class MyDataSettings

    ''' <summary>
    ''' The income classifications that myDATA accepts on each type of document issued here, each with the E3 codes
    ''' allowed beside it. Types not listed (delivery notes, expense documents) carry no income classification.
    ''' </summary>
    Public Shared ReadOnly Property Pairs As List(Of MyDataPairs)
        Get
            ' Built only on the first read. Later reads return the same list object, so a change
            ' made through one caller is seen by all.
            If _Pairs Is Nothing Then _Pairs = NewPairs()
            Return _Pairs
        End Get
    End Property

    Private Shared Function NewPairs() As List(Of MyDataPairs)
        Dim list As New List(Of MyDataPairs)
        ' A cross product of its arguments. For example, two types and the three sales
        ' classifications give six MyDataPairs, all passed the same codes array.
        Dim add = Sub(types As invoiceType(), classifications As incomeClassification(), codes As incomeClassificationCodes())
                      For Each t In types
                          For Each c In classifications
                              list.Add(New MyDataPairs(t, c, codes))
                          Next
                      Next
                  End Sub
        ' The three sale classifications, reused by most document groups below.
        Dim sales = {incomeClassification.category1_1, incomeClassification.category1_2, incomeClassification.category1_3}
        ' Codes for other income (category1_5), used on 1.1/1.6, 2.1/2.4 and their credits
        ' 5.1/5.2.
        Dim otherIncome = {incomeClassificationCodes.E3_562, incomeClassificationCodes.E3_563, incomeClassificationCodes.E3_564, incomeClassificationCodes.E3_565,
                           incomeClassificationCodes.E3_566, incomeClassificationCodes.E3_567, incomeClassificationCodes.E3_568, incomeClassificationCodes.E3_570}

        ' Domestic, intra-community and third-country sales of goods and services, and the supplementary invoices.
        add({invoiceType.inv_1_1, invoiceType.inv_1_6}, sales, {incomeClassificationCodes.E3_561_001, incomeClassificationCodes.E3_561_002, incomeClassificationCodes.E3_561_007})
        add({invoiceType.inv_1_1, invoiceType.inv_1_6}, {incomeClassification.category1_4}, {incomeClassificationCodes.E3_880_001})
        add({invoiceType.inv_1_1, invoiceType.inv_1_6}, {incomeClassification.category1_5}, otherIncome)
        add({invoiceType.inv_1_1, invoiceType.inv_1_6}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_001})
        add({invoiceType.inv_1_1, invoiceType.inv_1_6}, {incomeClassification.category1_95}, {incomeClassificationCodes.E3_596, incomeClassificationCodes.E3_597})
        add({invoiceType.inv_1_2}, sales, {incomeClassificationCodes.E3_561_005})
        add({invoiceType.inv_1_2}, {incomeClassification.category1_4}, {incomeClassificationCodes.E3_880_003})
        add({invoiceType.inv_1_2}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_003})
        add({invoiceType.inv_1_3}, sales, {incomeClassificationCodes.E3_561_006})
        add({invoiceType.inv_1_3}, {incomeClassification.category1_4}, {incomeClassificationCodes.E3_880_004})
        add({invoiceType.inv_1_3}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_004})
        ' Document type 1.4 gets only category1_7, but with all three E3_881 codes the 1.1, 1.2
        ' and 1.3 rows use one each.
        add({invoiceType.inv_1_4}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_001, incomeClassificationCodes.E3_881_003, incomeClassificationCodes.E3_881_004})
        add({invoiceType.inv_1_5}, {incomeClassification.category1_3}, {incomeClassificationCodes.E3_561_001, incomeClassificationCodes.E3_561_002})
        add({invoiceType.inv_1_5}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_001})
        add({invoiceType.inv_2_1, invoiceType.inv_2_4}, {incomeClassification.category1_3}, {incomeClassificationCodes.E3_561_001, incomeClassificationCodes.E3_561_002, incomeClassificationCodes.E3_561_007})
        add({invoiceType.inv_2_1, invoiceType.inv_2_4}, {incomeClassification.category1_5}, otherIncome)
        add({invoiceType.inv_2_1, invoiceType.inv_2_4}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_001})
        add({invoiceType.inv_2_2}, {incomeClassification.category1_3}, {incomeClassificationCodes.E3_561_005})
        add({invoiceType.inv_2_3}, {incomeClassification.category1_3}, {incomeClassificationCodes.E3_561_006})

        ' Credit invoices take back whatever a sale may have carried.
        Dim credited = {incomeClassificationCodes.E3_561_001, incomeClassificationCodes.E3_561_002, incomeClassificationCodes.E3_561_005, incomeClassificationCodes.E3_561_006, incomeClassificationCodes.E3_561_007}
        ' Credits accept the union of the codes the sale types use, so any sale line can be taken
        ' back with its own code.
        add({invoiceType.inv_5_1, invoiceType.inv_5_2}, sales, credited)
        add({invoiceType.inv_5_1, invoiceType.inv_5_2}, {incomeClassification.category1_4}, {incomeClassificationCodes.E3_880_001, incomeClassificationCodes.E3_880_003, incomeClassificationCodes.E3_880_004})
        add({invoiceType.inv_5_1, invoiceType.inv_5_2}, {incomeClassification.category1_5}, otherIncome)
        add({invoiceType.inv_5_1, invoiceType.inv_5_2}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_001, incomeClassificationCodes.E3_881_003, incomeClassificationCodes.E3_881_004})

        ' Self-delivery and self-use, and rents.
        add({invoiceType.inv_6_1, invoiceType.inv_6_2}, {incomeClassification.category1_6}, {incomeClassificationCodes.E3_595})
        ' Type 8.1 carries only category1_5 with E3_562.
        add({invoiceType.inv_8_1}, {incomeClassification.category1_5}, {incomeClassificationCodes.E3_562})

        ' Retail documents: sales to private customers, their credit notes and retail sales on behalf of others.
        Dim retail = {incomeClassificationCodes.E3_561_003, incomeClassificationCodes.E3_561_004}
        ' A type can appear in several add calls. Here 11.4 collects category1_1 and 1_2 here,
        ' then 1_3, 1_4 and 1_7 from the calls below. Each call appends its own entries.
        add({invoiceType.inv_11_1, invoiceType.inv_11_4}, {incomeClassification.category1_1, incomeClassification.category1_2}, retail)
        add({invoiceType.inv_11_2, invoiceType.inv_11_4}, {incomeClassification.category1_3}, retail)
        add({invoiceType.inv_11_3}, sales, {incomeClassificationCodes.E3_561_001, incomeClassificationCodes.E3_561_003})
        add({invoiceType.inv_11_1, invoiceType.inv_11_4}, {incomeClassification.category1_4}, {incomeClassificationCodes.E3_880_002})
        add({invoiceType.inv_11_1, invoiceType.inv_11_2, invoiceType.inv_11_4, invoiceType.inv_11_5}, {incomeClassification.category1_7}, {incomeClassificationCodes.E3_881_002})
        ' Entries come out in the order of the add calls, grouped by call rather than by type.
        Return list
    End Function

End Class
