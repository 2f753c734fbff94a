' Invoice types whose integer values do not follow declaration order, so ordering by value differs
' from the listed order.
Namespace MyData

Public Enum invoiceType
    inv_0_0 = 0
    inv_1_1 = 1
    inv_1_2 = 2
    inv_1_3 = 3
    inv_1_4 = 4
    inv_1_5 = 5
    inv_1_6 = 6
    inv_2_1 = 7
    inv_2_2 = 8
    inv_2_3 = 9
    inv_2_4 = 10
    inv_3_1 = 11
    inv_3_2 = 12
    inv_5_1 = 13
    inv_5_2 = 14
    inv_6_1 = 15
    inv_6_2 = 16
    inv_7_1 = 17
    inv_8_1 = 18
    inv_8_2 = 19
    ''' <summary>
    ''' The values jump to 47 after inv_8_2 = 19, because 20 to 46 are used by inv_11_1 onward
    ''' below.
    ''' </summary>
    inv_8_4 = 47
    inv_8_5 = 48
    inv_9_1 = 49
    inv_9_2 = 50
    inv_9_3 = 51
    inv_10_1 = 52
    inv_10_2 = 53
    inv_11_1 = 20
    inv_11_2 = 21
    ''' <summary>
    ''' The values skip 22, so no member has that value and Enum.IsDefined returns False for it.
    ''' </summary>
    inv_11_3 = 23
    inv_11_4 = 24
    inv_11_5 = 25
    inv_13_1 = 26
    inv_13_2 = 27
    inv_13_3 = 28
    inv_13_4 = 29
    inv_13_30 = 30
    inv_13_31 = 31
    inv_14_1 = 32
    inv_14_2 = 33
    inv_14_3 = 34
    inv_14_4 = 35
    inv_14_5 = 36
    inv_14_30 = 37
    inv_14_31 = 38
    inv_15_1 = 39
    inv_16_1 = 40
    inv_17_1 = 41
    inv_17_2 = 42
    inv_17_3 = 43
    inv_17_4 = 44
    inv_17_5 = 45
    inv_17_6 = 46


    ''' <summary>
    ''' Members without initializers continue from 54, which gives 55 for the next member and 59 for
    ''' the last.
    ''' </summary>
    E3_210_Engrisi_Apodiksis_ = 54
    E3_220_2_Actionable_Retail_Sales_Note
    E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat
    Wholesale_expense_invoice_without_suction_or_payment
    spr_retail_sales_receipt
    Εισαγωγές
End Enum
End Namespace
