''' <summary>
''' The public calls of mdlGeneral that hold their own rules, checked against the worked figures in
''' their comments.
''' </summary>
Public Class mdlGeneralTests

    ''' <summary>
    ''' The tolerance is relative (1e-4) plus 1e-6 absolute. For 0.13535 that gives ±0.0000145; the
    ''' absolute part lets an expected 0 pass.
    ''' </summary>
    Private Shared Sub Near(expected As Double, actual As Double)
        Assert.InRange(actual, expected - Math.Abs(expected) * 0.0001 - 0.000001, expected + Math.Abs(expected) * 0.0001 + 0.000001)
    End Sub

    <Fact>
    Public Sub Calculate_Robertson2010_PositiveSafetyFactor_GivesSandLikeStrainsAndARunningDisplacement()
        Dim liq As New stLiquefaction With {.Kc = 1, .CSR = 0.2, .SafetyFactor = 1}
        ' A positive SafetyFactor makes Behaviour sand-like here. The later test shows the same
        ' first argument of 3 giving Clay_Like when SafetyFactor is not positive.
        liq.Calculate(2, 10, 0, 3, enLiquefactionMethods.Robertson_2010)

        Near(0.13535, liq.CRR)
        Assert.Equal(enLiquefactionSoilBehaviour.Sand_Like, liq.Behaviour)
        Near(0.00000001, liq.Vstrain)
        Near(0.002, liq.MaxCyclicShearStrain)
        Near(0.25462, liq.dLDI_ZhangRobertson2004)
        Near(0.23254, liq.dLD_ZhangRobertson2004)
        Near(0.23254, liq.accLD_ZhangRobertson2004)
        ' Sr_Lower is 100 times the displacement, as 23.254 = 100 × 0.23254.
        Near(23.254, liq.Sr_Lower)
        Assert.Equal(liq.Sr_Lower, liq.Sr_Upper)
        Near(6.3439, liq.Dr_Tatsuoka)

        ' The displacement adds to what the instance already holds.
        liq.Calculate(2, 10, 0, 3, enLiquefactionMethods.Robertson_2010)
        ' The second call doubles the running total, 2 × 0.23254 = 0.46508, and Sr_Upper follows
        ' it at 100 times.
        Near(0.46508, liq.accLD_ZhangRobertson2004)
        Near(46.508, liq.Sr_Upper)
    End Sub

    <Fact>
    Public Sub Calculate_IdrissBoulanger2006_AddsTheKcTermOnlyWhenKcIsNotOne()
        Dim liq As New stLiquefaction With {.Kc = 1, .SafetyFactor = 1, .CSR = 0.2}
        liq.Calculate(2, 20, 0, 3, enLiquefactionMethods.Idriss_Boulanger_2006)
        Near(0.21541, liq.CRR)

        liq.Kc = 2
        liq.Calculate(2, 20, 0, 3, enLiquefactionMethods.Idriss_Boulanger_2006)
        ' Kc = 2 lowers CRR from 0.21541 to 0.21053.
        Near(0.21053, liq.CRR)

        ' At Qtn = 34 the first term divides by zero and gives Infinity.
        liq.Kc = 1
        liq.Calculate(2, 34, 0, 3, enLiquefactionMethods.Idriss_Boulanger_2006)
        Assert.True(Single.IsPositiveInfinity(liq.CRR))
    End Sub

    <Fact>
    Public Sub Calculate_NonPositiveSafetyFactor_LetsIcDecideAndZeroesTheBounds()
        ' The starting values show which fields Calculate clears (the Sr bounds) and which it
        ' keeps (accLD).
        Dim liq As New stLiquefaction With {.Kc = 1, .SafetyFactor = 0, .Sr_Lower = 5, .Sr_Upper = 5, .accLD_ZhangRobertson2004 = 0.7}
        liq.Calculate(3, 10, 0, 3, enLiquefactionMethods.Robertson_2010)
        Assert.Equal(enLiquefactionSoilBehaviour.Clay_Like, liq.Behaviour)
        Assert.Equal(0!, liq.Sr_Lower)
        Assert.Equal(0!, liq.Sr_Upper)
        Assert.Equal(0.7!, liq.accLD_ZhangRobertson2004)

        liq.SafetyFactor = -1
        ' With the other arguments unchanged, a first argument of 2.6 gives Transition where 3
        ' gave Clay_Like.
        liq.Calculate(2.6, 10, 0, 3, enLiquefactionMethods.Robertson_2010)
        Assert.Equal(enLiquefactionSoilBehaviour.Transition, liq.Behaviour)
    End Sub

    <Theory>
    <InlineData(5, 0.96175)>
    <InlineData(15, 0.7735)>
    <InlineData(23, 0.0101906)>
    <InlineData(30, 0.0051286)>
    Public Sub get_Rd_FollowsItsThreeDepthRanges(z As Single, expected As Double)
        ' There are two depths in the shallow ranges, near 0.96 and 0.77, and two deep ones, about
        ' a hundred times smaller.
        Near(expected, New stLiquefaction().get_Rd(z, 0))
    End Sub

    <Fact>
    Public Sub SortObjectCol_SortsTheCallersListByNumericSourceGrid()
        ' A numeric sort puts "10" after "7", where a text sort would put it first. The titles
        ' show the resulting order.
        Dim items As New List(Of clsPopupMenuItem) From {
            New clsPopupMenuItem("10", 1, "ten"), New clsPopupMenuItem("2", 2, "two"), New clsPopupMenuItem("7", 3, "seven")}
        SortObjectCol(items)
        Assert.Equal({"two", "seven", "ten"}, items.Select(Function(i) i.Title))

        ' An empty list is sorted without error, while a non-numeric value throws an
        ' InvalidCastException.
        SortObjectCol(New List(Of clsPopupMenuItem))
        Assert.Throws(Of InvalidCastException)(Sub() SortObjectCol(New List(Of clsPopupMenuItem) From {
            New clsPopupMenuItem("a", 1, "a"), New clsPopupMenuItem("1", 2, "b")}))
    End Sub

    <Fact>
    Public Sub getSoilNatureText_NamesCodesOneToEightAndNothingElse()
        ' Codes 0 and 9 sit on either side of the named range 1 to 8 and must give empty text.
        Dim names = Enumerable.Range(0, 10).Select(Function(i) New stLCPCparams With {.SoilNature = CByte(i)}.getSoilNatureText()).ToList()
        Assert.Equal("", names(0))
        Assert.Equal("Soft Clay And Mud", names(1))
        Assert.Equal("Compact To Very Compact Sand And Gravel", names(8))
        Assert.Equal("", names(9))
        For i As Integer = 1 To 8
            ' Each name is the matching enSoilNature member with its underscores turned into
            ' spaces.
            Assert.Equal([Enum].GetName(GetType(enSoilNature), i).Replace("_", " "), names(i))
        Next
    End Sub

    <Fact>
    Public Sub getColorFromCode_ColoursCodesOneToThreeAndBlackensTheRest()
        Dim settings As New stDisplaySettings
        ' Codes 0 and 4, outside 1 to 3, both give black.
        Assert.Equal({Color.Black, Color.Red, Color.Green, Color.Blue, Color.Black}, Enumerable.Range(0, 5).Select(Function(i) settings.getColorFromCode(i)))
    End Sub

    <Fact>
    Public Sub getDeltaP_2_1_SpreadsTheLoadTwoToOne_AndKeepsItWholeAtTheFooting()
        ' 0.44444 is 1 × 2 × 2 / (3 × 3): a 2 by 2 area widened by 1 on each side at a depth of 1.
        ' At depth 0 the value 3 comes back whole.
        Near(0.44444, getDeltaP_2_1(2, 2, 1, 1))
        Near(3.0, getDeltaP_2_1(2, 2, 3, 0))
    End Sub

End Class
