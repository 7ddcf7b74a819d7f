''' <summary>
''' The rules that the estimate rests on: postcode and amount checks, consumption tax by tax mode
''' and rounding, and the fee subtotals of a slot.
''' </summary>
Public Class RulesTests

    Public Sub New()
        ' Resets the shared variables so each test starts from the same settings.
        Call S_InitializeVariable()
    End Sub

    <Fact>
    Public Sub PostcodeIsSevenDigitsWithOrWithoutTheHyphenAfterThree()
        Dim StrMsg As String = ""
        ' Seven digits are accepted with a hyphen only after the third digit, or with no hyphen. A
        ' letter, a misplaced hyphen or an eighth digit is refused.
        Assert.True(P_CheckPostNo("100-0001", 0, StrMsg))
        Assert.True(P_CheckPostNo("1000001", 0, StrMsg))
        Assert.False(P_CheckPostNo("1000-001", 0, StrMsg))
        Assert.False(P_CheckPostNo("10a0001", 0, StrMsg))
        Assert.False(P_CheckPostNo("100-00011", 0, StrMsg))
    End Sub

    <Fact>
    Public Sub AmountMustBeNumericWholeYenAndNotNegativeWhereAsked()
        ' Going by these cases, a second argument of 1 allows negatives, and a third argument of 1
        ' requires whole yen.
        Assert.True(P_CurrencyCheck("1,200,000", 0, 1, 0))
        Assert.False(P_CurrencyCheck("12a", 0, 1, 0))
        Assert.False(P_CurrencyCheck("-500", 0, 1, 0))
        Assert.True(P_CurrencyCheck("-500", 1, 1, 0))
        Assert.False(P_CurrencyCheck("1200.5", 0, 1, 0))
        Assert.True(P_CurrencyCheck("1200.5", 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Rounding "0" drops the fraction (740, 685). Both "1" and "2" move up to the next yen on .72
    ''' and .85.
    ''' </summary>
    <Theory>
    <InlineData("0", "0", 740)>
    <InlineData("1", "0", 741)>
    <InlineData("2", "0", 741)>
    <InlineData("0", "1", 685)>
    <InlineData("1", "1", 686)>
    <InlineData("2", "1", 686)>
    Public Sub TaxFollowsRoundingAndTaxMode(ByVal InRound As String, ByVal InZeishori As String, ByVal InExpected As Integer)
        ' 外税 (0): 9,259 x 8% = 740.72; 内税 (1): 9,259 / 108 x 8 = 685.85
        Assert.Equal(InExpected, P_GetShohizeigaku("9259", "8", InRound, InZeishori))
    End Sub

    <Fact>
    Public Sub RoundingHalfGoesUpAndWholeTaxIsNotRaised()
        ' Under "1", 495 × 10% = 49.5 rounds half up to 50.
        Assert.Equal(50, P_GetShohizeigaku("495", "10", "1", "0"))
        ' Under "2", an exact 10,000 is not raised, whether added (100,000 × 10%) or included
        ' (110,000 ÷ 110 × 10).
        Assert.Equal(10000, P_GetShohizeigaku("100000", "10", "2", "0"))
        Assert.Equal(10000, P_GetShohizeigaku("110000", "10", "2", "1"))
    End Sub

    <Theory>
    <InlineData(0, 0, 740)>
    <InlineData(0, 1, 741)>
    <InlineData(1, 0, 685)>
    <InlineData(1, 2, 686)>
    Public Sub FeeSubtotalsAndTaxOfASlot(ByVal InZeishori As Integer, ByVal InRound As Integer, ByVal InExpected As Integer)
        ' Slot 1 is cleared first, so only the fees below count.
        Call S_WorkInit(1)
        PubInt税処理(1) = InZeishori
        PubInt端数処理(1) = InRound
        PubDblShohiyouKazeiTaxRitsu(1) = 8
        PubDecKensaTorokuDaikoHiyo(1) = 5000
        PubDecNoshaHiyo(1) = 4259
        PubDec検査登録(1) = 1200
        PubDec自賠責保険料(1) = 17650

        Call S_ReCalc_ShokeihiWork(1)

        ' Taxed fees are 5,000 + 4,259 = 9,259. Untaxed fees are 1,200 + 17,650 = 18,850. The
        ' grand total is 9,259 + 18,850 = 28,109, which leaves the tax out.
        Assert.Equal(9259D, PubDecShohiyoKazeiTotalKin(1))
        Assert.Equal(CDec(InExpected), PubDecShohiyoKazeiTaxKin(1))
        Assert.Equal(18850D, PubDecShohiyoHikazeiTotalKin(1))
        Assert.Equal(28109D, PubDecShohiyoAllTotalKin(1))
    End Sub

End Class
