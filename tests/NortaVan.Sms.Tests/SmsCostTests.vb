' Checks the page count SmsCost gives a text: GSM text fits 160 characters on one page and 153 per
' page once split, any other text 70 and 67.
Imports NortaVan.Services.SmsClient
Imports Xunit

Public Class SmsCostTests

    <Fact>
    Public Sub PagePerSms_CountsGsmTextBy160And153_AndOtherTextBy70And67()
        Assert.Equal(1, SmsCost.CalculatePagePerSms(New String("a"c, 160)))
        Assert.Equal(2, SmsCost.CalculatePagePerSms(New String("a"c, 161)))
        ' Δ is in the GSM table, so 306 of them make exactly two 153-character pages.
        Assert.Equal(2, SmsCost.CalculatePagePerSms(New String("Δ"c, 306)))
        Assert.Equal(3, SmsCost.CalculatePagePerSms(New String("a"c, 307)))

        Assert.Equal(1, SmsCost.CalculatePagePerSms(New String("ά"c, 70)))
        Assert.Equal(2, SmsCost.CalculatePagePerSms(New String("ά"c, 71)))
        Assert.Equal(2, SmsCost.CalculatePagePerSms(New String("ά"c, 134)))
        Assert.Equal(3, SmsCost.CalculatePagePerSms(New String("ά"c, 135)))

        ' One character outside the GSM table makes the whole text count as Unicode.
        Assert.Equal(2, SmsCost.CalculatePagePerSms(New String("a"c, 70) & "€"))
    End Sub

End Class
