''' <summary>
''' The Culverts menu and each calculator it opens, driven through the forms' own boxes and
''' buttons. Metric cases convert m, sm and cms to ft, sf and cfs (3.280839895, 10.763910417,
''' 35.314666213) and the result back to m (0.3048), as the forms say they do.
''' </summary>
Public Class CulvertTests
    Inherits FormTest

    ''' <summary>
    ''' Each click runs inside the delegate passed to Opened, and its return is asserted to be the
    ''' form class that button leads to. Twelve buttons are paired here with twelve distinct
    ''' calculator types.
    ''' </summary>
    <Fact>
    Public Sub EachButtonOpensItsCalculator()
        Dim menu As frmCulverts = Shown(Of frmCulverts)()
        ' If one button opened the wrong calculator, IsType names both types, so a miswired
        ' handler points straight at its button.
        Assert.IsType(Of frmCulvertSelBox)(Opened(Sub() menu.btnCulvertSelBox.PerformClick()))
        Assert.IsType(Of frmCulvertSelRnd)(Opened(Sub() menu.btnCulvertSelRnd.PerformClick()))
        Assert.IsType(Of frmCulvertSelOth)(Opened(Sub() menu.btnCulvertSelOth.PerformClick()))
        Assert.IsType(Of frmCulvertsICSubmerged)(Opened(Sub() menu.btnCulvertSubmIC.PerformClick()))
        Assert.IsType(Of frmCulvertICUnsubmerged)(Opened(Sub() menu.btnCulvertUnsubIC.PerformClick()))
        Assert.IsType(Of frmCulvertRndOC)(Opened(Sub() menu.btnRoundHeadOC.PerformClick()))
        Assert.IsType(Of frmCulvertsArchPipeOC)(Opened(Sub() menu.btnArchHeadOC.PerformClick()))
        Assert.IsType(Of frmCulvertsBoxOC)(Opened(Sub() menu.btnBoxHeadOC.PerformClick()))
        Assert.IsType(Of frmCulvertOC)(Opened(Sub() menu.btnAnyHeadOC.PerformClick()))
        Assert.IsType(Of frmCulvertOvalOC)(Opened(Sub() menu.btnOvalHeadOC.PerformClick()))
        Assert.IsType(Of frmCulvertsHWOC)(Opened(Sub() menu.btnHWdepthOC.PerformClick()))
        Assert.IsType(Of frmCulvertVout)(Opened(Sub() menu.btnCulvertVout.PerformClick()))
    End Sub

    <Fact>
    Public Sub BoxSelectionTakesWholePartOfWOverS()
        ' The form works in two steps. btnCalc fills Hal, AR and W from the maximum headwater,
        ' depth and flow. btnCalc2 then reads the span in txtbxS and gives the barrel count and
        ' the flow per barrel. The test always clicks them in that order.
        Dim f As frmCulvertSelBox = Shown(Of frmCulvertSelBox)()
        ' Hal = 12 - 8/2 = 8; AR = 0.45*1200/8^0.5 = 190.919; W = AR/8 = 23.865
        f.txtbxHWmax.Text = "12" : f.txtbxDmax.Text = "8" : f.txtbxQ.Text = "1200"
        ' Hal is HWmax less half of Dmax, and W is AR divided by Dmax.
        f.btnCalc.PerformClick()
        Assert.Equal({"8.000", "190.919", "23.865"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputW.Text})
        ' W/S = 2.983: whole part 2, fraction 0.983 >= 0.5 gives N = 3; QN = 1200/3 = 400
        f.txtbxS.Text = "8"
        ' 400.000 is 1200 / 3, so QN shares Q evenly across the N barrels.
        f.btnCalc2.PerformClick()
        Assert.Equal({"3", "400.000"}, {f.lblOutputN.Text, f.lblOutputQN.Text})
        ' Metric: Hal = 3.5 - 1 = 2.5; AR = 0.45*30/2.5^0.5 = 8.538; W = 4.269; W/S = 1.423 gives N = 1
        f.cbxMetric.Checked = True
        f.txtbxHWmax.Text = "3.5" : f.txtbxDmax.Text = "2" : f.txtbxQ.Text = "30" : f.txtbxS.Text = "3"
        f.btnCalc.PerformClick()
        f.btnCalc2.PerformClick()
        ' This case takes the other branch of the count rule: W/S = 4.269 / 3 = 1.423, whose
        ' fraction 0.423 is below 0.5, so N stays 1 and QN is all 30.
        Assert.Equal({"2.500", "8.538", "4.269", "1", "30.000"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputW.Text, f.lblOutputN.Text, f.lblOutputQN.Text})
    End Sub

    <Fact>
    Public Sub RoundSelectionTakesWholePartOfN()
        ' A single click gives every output here. N turns AR into a count of round barrels of
        ' diameter D and is shown with two decimals. 19.07 becomes 19 and 10.96 becomes 11, so the
        ' count goes to the nearest whole barrel in both cases.
        Dim f As frmCulvertSelRnd = Shown(Of frmCulvertSelRnd)()
        ' Hal = 4 - 0.75 = 3.25; AR = 0.45*60/3.25^0.5 = 14.977; N = 4*AR/(3.1416*1^2) = 19.07 -> 19; QN = 60/19
        f.txtbxHWmax.Text = "4" : f.txtbxDmax.Text = "1.5" : f.txtbxQ.Text = "60" : f.txtbxD.Text = "1"
        f.btnCalc.PerformClick()
        ' QN = 60 / 19 = 3.158, the flow each of the 19 barrels carries.
        Assert.Equal({"3.250", "14.977", "19.00", "3.158"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputN.Text, f.lblOutputQN.Text})
        ' Metric: Hal = 1.2 - 0.225 = 0.975; AR = 0.45*1.7/0.975^0.5 = 0.775; N = 4*AR/(3.1416*0.09) = 10.96 -> 11; QN = 1.7/11
        f.cbxMetric.Checked = True
        f.txtbxHWmax.Text = "1.2" : f.txtbxDmax.Text = "0.45" : f.txtbxQ.Text = "1.7" : f.txtbxD.Text = "0.3"
        f.btnCalc.PerformClick()
        ' 1.7 / 11 = 0.1545, shown to three decimals as 0.155.
        Assert.Equal({"0.975", "0.775", "11.00", "0.155"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputN.Text, f.lblOutputQN.Text})
        ' N = 4*0.45*0.1/0.975^0.5/(3.1416*0.36) = 0.161 still needs one barrel, carrying all of Q
        f.txtbxQ.Text = "0.1" : f.txtbxD.Text = "0.6"
        ' A computed count below 1 must not become zero barrels. The expected N of 1.00, with QN
        ' equal to the whole 0.1, shows the count has a floor of one.
        f.btnCalc.PerformClick()
        Assert.Equal({"1.00", "0.100"}, {f.lblOutputN.Text, f.lblOutputQN.Text})
    End Sub

    <Fact>
    Public Sub OtherSelectionRoundsNHalfUp()
        ' N is AR divided by the barrel area typed in txtbxA. 2.25 rounds down to 2 and 2.76
        ' rounds up to 3, so the count is the nearest whole number.
        Dim f As frmCulvertSelOth = Shown(Of frmCulvertSelOth)()
        ' Hal = 6 - 2 = 4; AR = 0.45*100/2 = 22.5; N = 22.5/10 = 2.25 -> 2; QN = 50
        f.txtbxHWmax.Text = "6" : f.txtbxDmax.Text = "4" : f.txtbxQ.Text = "100" : f.txtbxA.Text = "10"
        ' Hal = 6 − 4 / 2 = 4, and 4^0.5 = 2 keeps the hand check exact.
        f.btnCalc.PerformClick()
        Assert.Equal({"4.000", "22.500", "2.00", "50.000"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputN.Text, f.lblOutputQN.Text})
        ' Metric: Hal = 2 - 0.5 = 1.5; AR = 0.45*3/1.5^0.5 = 1.102; N = 1.102/0.4 = 2.76 -> 3; QN = 1
        f.cbxMetric.Checked = True
        f.txtbxHWmax.Text = "2" : f.txtbxDmax.Text = "1" : f.txtbxQ.Text = "3" : f.txtbxA.Text = "0.4"
        f.btnCalc.PerformClick()
        Assert.Equal({"1.500", "1.102", "3.00", "1.000"}, {f.lblOutputHal.Text, f.lblOutputAR.Text, f.lblOutputN.Text, f.lblOutputQN.Text})
        ' N = 0.45*0.3/1.5^0.5/0.4 = 0.276 still needs one barrel, carrying all of Q
        f.txtbxQ.Text = "0.3"
        ' Again N = 0.276 is raised to one barrel, which carries the full Q of 0.3.
        f.btnCalc.PerformClick()
        Assert.Equal({"1.00", "0.300"}, {f.lblOutputN.Text, f.lblOutputQN.Text})
    End Sub

    <Fact>
    Public Sub SubmergedInletHeadwaterAndClear()
        ' S, c and Y are ratios or chart constants, so the metric case retypes only A, Q and D.
        ' The first three keep their English entries.
        Dim f As frmCulvertsICSubmerged = Shown(Of frmCulvertsICSubmerged)()
        ' HW = Dc(Q/AD^0.5)^2 + DY - 0.5DS = 5*0.0398*(120/(20*5^0.5))^2 + 5*0.67 - 0.5*5*0.02 = 1.433 + 3.35 - 0.05
        f.txtbxA.Text = "20" : f.txtbxQ.Text = "120" : f.txtbxS.Text = "0.02" : f.txtbxD.Text = "5" : f.txtbxc.Text = "0.0398" : f.txtbxY.Text = "0.67"
        f.btnCalc.PerformClick()
        Assert.Equal("4.733", f.lblOutputHW.Text)
        ' Metric: A 1.44 sm = 15.500 sf, Q 3 cms = 105.944 cfs, D 1.2 m = 3.937 ft; HW = 4.458 ft = 1.359 m
        f.cbxMetric.Checked = True
        ' Converted: 1.44 × 10.763910417 = 15.500 sf, 3 × 35.314666213 = 105.944 cfs and 1.2 ×
        ' 3.280839895 = 3.937 ft. Then 4.458 ft × 0.3048 = 1.359 m.
        f.txtbxA.Text = "1.44" : f.txtbxQ.Text = "3" : f.txtbxD.Text = "1.2"
        f.btnCalc.PerformClick()
        Assert.Equal("1.359", f.lblOutputHW.Text)
        f.txtbxTitle.Text = "Inlet"
        ' The title is filled just before Clear, so the assertion shows that Clear empties the
        ' title along with every input box and the result label.
        f.btnClear.PerformClick()
        Assert.All({f.txtbxTitle, f.txtbxA, f.txtbxQ, f.txtbxS, f.txtbxD, f.txtbxc, f.txtbxY, f.lblOutputHW}, Sub(c) Assert.Equal("", c.Text))
    End Sub

    <Fact>
    Public Sub UnsubmergedInletHeadwater()
        ' Q / (A·D^0.5) = 60 / (10 × 1.5811) = 3.795. With M = 2 this squares to 14.4, so the
        ' exponent comes straight from txtbxM.
        Dim f As frmCulvertICUnsubmerged = Shown(Of frmCulvertICUnsubmerged)()
        ' HW = DK(Q/AD^0.5)^M = 2.5*0.0098*(60/(10*2.5^0.5))^2 = 0.0245*14.4 = 0.353
        f.txtbxA.Text = "10" : f.txtbxQ.Text = "60" : f.txtbxS.Text = "0.01" : f.txtbxD.Text = "2.5" : f.txtbxK.Text = "0.0098" : f.txtbxM.Text = "2"
        f.btnCalc.PerformClick()
        Assert.Equal("0.353", f.lblOutputHW.Text)
        ' Metric: A 1.2 sm = 12.917 sf, Q 2.5 cms = 88.287 cfs, D 1 m = 3.281 ft; HW = 0.458 ft = 0.140 m
        f.cbxMetric.Checked = True
        ' K, M and S carry over unchanged. Only the dimensioned A, Q and D are retyped in metric
        ' units.
        f.txtbxA.Text = "1.2" : f.txtbxQ.Text = "2.5" : f.txtbxD.Text = "1"
        f.btnCalc.PerformClick()
        Assert.Equal("0.140", f.lblOutputHW.Text)
    End Sub

    <Fact>
    Public Sub AnyShapeHead()
        ' 1.215^(4/3) = 1.2965, so the friction term is 29.1 × 0.000576 × 100 / 1.2965 = 1.2928.
        ' Adding 1 and the entrance loss 0.5 gives 2.7928. Here 64.4 is 2g with g = 32.2.
        Dim f As frmCulvertOC = Shown(Of frmCulvertOC)()
        ' V = 100/19.08 = 5.241; H = (1 + 0.5 + 29.1*0.024^2*100/1.215^(4/3))*V^2/64.4 = 2.7928*0.4265 = 1.191
        f.txtbxA.Text = "19.08" : f.txtbxQ.Text = "100" : f.txtbxL.Text = "100" : f.txtbxN.Text = "0.024" : f.txtbxKen.Text = "0.5" : f.txtbxR.Text = "1.215"
        f.btnCalc.PerformClick()
        Assert.Equal("1.191", f.lblOutputH.Text)
        ' Metric: A 1.5 sm, Q 3 cms, L 30 m, R 0.3 m, n 0.013 -> 1.333 ft = 0.406 m
        f.cbxMetric.Checked = True
        ' txtbxKen is not retyped, so the entrance loss of 0.5 carries into the metric case.
        f.txtbxA.Text = "1.5" : f.txtbxQ.Text = "3" : f.txtbxL.Text = "30" : f.txtbxN.Text = "0.013" : f.txtbxR.Text = "0.3"
        f.btnCalc.PerformClick()
        Assert.Equal("0.406", f.lblOutputH.Text)
    End Sub

    <Fact>
    Public Sub RoundPipeHead()
        ' The diameter sets the barrel size, so there is no area or radius box. Ke enters as 1 +
        ' Ke = 1.5, and 3^(16/3) = 350.5 gives the friction term 466.18 × 0.000144 × 100 / 350.5 =
        ' 0.01915.
        Dim f As frmCulvertRndOC = Shown(Of frmCulvertRndOC)()
        ' H = (2.5204*1.5/3^4 + 466.18*0.012^2*100/3^(16/3))*(100/10)^2 = (0.04667 + 0.01915)*100 = 6.583
        f.txtbxKe.Text = "0.5" : f.txtbxD.Text = "3" : f.txtbxn.Text = "0.012" : f.txtbxL.Text = "100" : f.txtbxQ.Text = "100"
        f.btnCalc.PerformClick()
        Assert.Equal("6.583", f.lblOutputH.Text)
        ' Metric: D 1 m = 3.281 ft, n 0.013, L 30 m = 98.43 ft, Q 2 cms = 70.63 cfs -> 2.313 ft = 0.705 m
        f.cbxMetric.Checked = True
        ' Ke stays 0.5 from the English case; only D, n, L and Q change.
        f.txtbxD.Text = "1" : f.txtbxn.Text = "0.013" : f.txtbxL.Text = "30" : f.txtbxQ.Text = "2"
        f.btnCalc.PerformClick()
        Assert.Equal("0.705", f.lblOutputH.Text)
    End Sub

    <Fact>
    Public Sub ArchPipeHead()
        ' The squared denominator here is the span times the rise, 24 = 6 × 4, and the rise alone
        ' carries the 4/3 power.
        Dim f As frmCulvertsArchPipeOC = Shown(Of frmCulvertsArchPipeOC)()
        ' H = (2.46*1.5/24^2 + 350.7*0.024^2*100/(24^2*4^(4/3)))*(100/10)^2 = (0.006406 + 0.005523)*100 = 1.193
        f.txtbxKe.Text = "0.5" : f.txtbxB.Text = "6" : f.txtbxD.Text = "4" : f.txtbxn.Text = "0.024" : f.txtbxL.Text = "100" : f.txtbxQ.Text = "100"
        f.btnCalc.PerformClick()
        Assert.Equal("1.193", f.lblOutputH.Text)
        ' Metric: Ke 0.7, B 2 m, D 1.5 m, L 30 m, Q 3 cms -> 0.706 ft = 0.215 m
        f.cbxMetric.Checked = True
        ' n is not retyped, so the metric case still uses 0.024 while Ke moves to 0.7.
        f.txtbxKe.Text = "0.7" : f.txtbxB.Text = "2" : f.txtbxD.Text = "1.5" : f.txtbxL.Text = "30" : f.txtbxQ.Text = "3"
        f.btnCalc.PerformClick()
        Assert.Equal("0.215", f.lblOutputH.Text)
    End Sub

    <Fact>
    Public Sub OvalPipeHead()
        ' The same form as the arch pipe with other constants. 15 is B × D = 5 × 3, and 3^(4/3) =
        ' 4.327.
        Dim f As frmCulvertOvalOC = Shown(Of frmCulvertOvalOC)()
        ' H = (2.364*1.5/15^2 + 334.0*0.012^2*100/(15^2*3^(4/3)))*(100/10)^2 = (0.01576 + 0.004940)*100 = 2.070
        f.txtbxKe.Text = "0.5" : f.txtbxB.Text = "5" : f.txtbxD.Text = "3" : f.txtbxn.Text = "0.012" : f.txtbxL.Text = "100" : f.txtbxQ.Text = "100"
        f.btnCalc.PerformClick()
        Assert.Equal("2.070", f.lblOutputH.Text)
        ' Metric: Ke 0.2, B 1.5 m, D 1 m, L 40 m, Q 2 cms -> 0.791 ft = 0.241 m
        f.cbxMetric.Checked = True
        ' n stays 0.012 from the English case.
        f.txtbxKe.Text = "0.2" : f.txtbxB.Text = "1.5" : f.txtbxD.Text = "1" : f.txtbxL.Text = "40" : f.txtbxQ.Text = "2"
        f.btnCalc.PerformClick()
        Assert.Equal("0.241", f.lblOutputH.Text)
    End Sub

    <Fact>
    Public Sub SquareBoxHead()
        ' One size D stands for both sides of the square. Ke enters as 1 + 0.4 = 1.4, and 5^4 =
        ' 625 gives 1.555 × 1.4 / 625 = 0.003483.
        Dim f As frmCulvertsBoxOC = Shown(Of frmCulvertsBoxOC)()
        ' H = (1.555*1.4/5^4 + 287.64*0.013^2*120/5^(16/3))*(250/10)^2 = (0.003483 + 0.001091)*625 = 2.859
        f.txtbxKe.Text = "0.4" : f.txtbxD.Text = "5" : f.txtbxn.Text = "0.013" : f.txtbxL.Text = "120" : f.txtbxQ.Text = "250"
        f.btnCalc.PerformClick()
        Assert.Equal("2.859", f.lblOutputH.Text)
        ' Metric: Ke 0.5, D 1.5 m, L 40 m, Q 6 cms -> 2.369 ft = 0.722 m
        f.cbxMetric.Checked = True
        ' n stays 0.013 while Ke, D, L and Q are retyped.
        f.txtbxKe.Text = "0.5" : f.txtbxD.Text = "1.5" : f.txtbxL.Text = "40" : f.txtbxQ.Text = "6"
        f.btnCalc.PerformClick()
        Assert.Equal("0.722", f.lblOutputH.Text)
    End Sub

    <Fact>
    Public Sub HeadwaterDepthOutletControl()
        ' The headwater is the outlet depth plus the barrel head, less the drop of the barrel over
        ' its length: 150 × 0.008 = 1.2.
        Dim f As frmCulvertsHWOC = Shown(Of frmCulvertsHWOC)()
        ' HW = ho + H - LSo = 3 + 2.2 - 150*0.008 = 4
        f.txtbxho.Text = "3" : f.txtbxH.Text = "2.2" : f.txtbxL.Text = "150" : f.txtbxSo.Text = "0.008"
        f.btnCalc.PerformClick()
        Assert.Equal("4.000", f.lblOutputHW.Text)
        ' Metric: 1 + 0.6 - 50*0.01 = 1.1
        f.cbxMetric.Checked = True
        ' No conversion constant appears in this formula, so the metric case is the same
        ' arithmetic on metric numbers.
        f.txtbxho.Text = "1" : f.txtbxH.Text = "0.6" : f.txtbxL.Text = "50" : f.txtbxSo.Text = "0.01"
        f.btnCalc.PerformClick()
        Assert.Equal("1.100", f.lblOutputHW.Text)
    End Sub

    <Fact>
    Public Sub OutletVelocity()
        ' The outlet velocity is flow over outlet area, shown to three decimals.
        Dim f As frmCulvertVout = Shown(Of frmCulvertVout)()
        ' Vo = Q/Ao = 75/12 = 6.25
        f.txtbxQ.Text = "75" : f.txtbxAo.Text = "12"
        f.btnCalculate.PerformClick()
        Assert.Equal("6.250", f.lblOutput.Text)
        ' Metric: 2/0.8 = 2.5
        f.cbxMetric.Checked = True
        ' Again no conversion: 2 / 0.8 = 2.5 straight from the metric inputs.
        f.txtbxQ.Text = "2" : f.txtbxAo.Text = "0.8"
        f.btnCalculate.PerformClick()
        Assert.Equal("2.500", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SubmergedInletSaveThenOpen()
        ' Metric is checked and the form is calculated before saving. The saved state then
        ' includes both the unit choice and a result.
        Dim f As frmCulvertsICSubmerged = Shown(Of frmCulvertsICSubmerged)()
        f.txtbxTitle.Text = "Culvert 1"
        f.cbxMetric.Checked = True
        f.txtbxA.Text = "1.44" : f.txtbxQ.Text = "3" : f.txtbxS.Text = "0.02" : f.txtbxD.Text = "1.2" : f.txtbxc.Text = "0.0398" : f.txtbxY.Text = "0.67"
        f.btnCalc.PerformClick()
        ' SaveThenOpen gets two menu items and the Clear button. The assertions below require the
        ' title, every input box, the Metric box and the result label to read as they did before
        ' the call.
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.True(f.cbxMetric.Checked)
        ' The texts must come back exactly as typed, for example "3" rather than "3.000", and the
        ' label 1.359 must return as well.
        Assert.Equal({"Culvert 1", "1.44", "3", "0.02", "1.2", "0.0398", "0.67", "1.359"},
                     {f.txtbxTitle.Text, f.txtbxA.Text, f.txtbxQ.Text, f.txtbxS.Text, f.txtbxD.Text, f.txtbxc.Text, f.txtbxY.Text, f.lblOutputHW.Text})
    End Sub
End Class
