' Metric cases: the calculators use g = 32.2 ft/s^2 = 9.81456 m/s^2, so 2g = 19.62912 m/s^2.
Public Class GravityMinorLossesTests
    Inherits FormTest

    ''' <summary>
    ''' Each button is clicked inside the delegate given to Opened, and the result must be the
    ''' matching calculator type. This pairs twelve buttons with twelve forms.
    ''' </summary>
    <Fact>
    Public Sub EachButtonOpensItsCalculator()
        Dim menu = Shown(Of frmGravityMinorLosses)()
        Assert.IsType(Of frmPFContraction)(Opened(Sub() menu.btnPFContraction.PerformClick()))
        Assert.IsType(Of frmPFExpansion)(Opened(Sub() menu.btnPFExpansion.PerformClick()))
        Assert.IsType(Of frmFFContraction)(Opened(Sub() menu.btnFFContraction.PerformClick()))
        Assert.IsType(Of frmFFExpansion)(Opened(Sub() menu.btnFFExpansion.PerformClick()))
        Assert.IsType(Of frmFFBend)(Opened(Sub() menu.btnBends.PerformClick()))
        Assert.IsType(Of frmFFBendrDtwo)(Opened(Sub() menu.btnBendsrDtwo.PerformClick()))
        Assert.IsType(Of frmFFBendrDsix)(Opened(Sub() menu.btnBendsrDsix.PerformClick()))
        Assert.IsType(Of frmMHStraight)(Opened(Sub() menu.btnStraight.PerformClick()))
        Assert.IsType(Of frmMHTerminal)(Opened(Sub() menu.btnTerminal.PerformClick()))
        Assert.IsType(Of frmMHJunction)(Opened(Sub() menu.btnJunction.PerformClick()))
        Assert.IsType(Of frmMHBend)(Opened(Sub() menu.btnBendNS.PerformClick()))
        Assert.IsType(Of frmMHBendCurved)(Opened(Sub() menu.btnBendCurved.PerformClick()))
    End Sub

    <Fact>
    Public Sub PartialFlowContraction()
        ' Only the two velocity heads enter, scaled by a fixed 0.1, with V2 larger than V1. The
        ' English result 0.0186 shows as 0.019.
        Dim f = Shown(Of frmPFContraction)()
        ' H = 0.1(V2^2/2g - V1^2/2g) = 0.1 * (16 - 4) / 64.4 = 0.019 ft
        f.txtbxV1.Text = "2" : f.txtbxV2.Text = "4"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.019", f.lblOutput.Text)
        ' 0.1 * (1.44 - 0.36) / 19.62912 = 0.0055 m
        f.cbxMetric.Checked = True
        ' Only 2g changes between units, and the formula is otherwise the same. 0.1 × 1.08 /
        ' 19.62912 = 0.005502 rounds to 0.006.
        f.txtbxV1.Text = "0.6" : f.txtbxV2.Text = "1.2"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.006", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PartialFlowExpansion()
        ' The expansion factor of 0.2 doubles the contraction's 0.1. With the same velocities the
        ' result is twice as large: 0.037 against 0.019 at three decimals.
        Dim f = Shown(Of frmPFExpansion)()
        ' H = 0.2(V2^2/2g - V1^2/2g) = 0.2 * (16 - 4) / 64.4 = 0.037 ft
        f.txtbxV1.Text = "2" : f.txtbxV2.Text = "4"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.037", f.lblOutput.Text)
        ' 0.2 * (1.44 - 0.36) / 19.62912 = 0.0110 m
        f.cbxMetric.Checked = True
        f.txtbxV1.Text = "0.6" : f.txtbxV2.Text = "1.2"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.011", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PressureFlowContraction()
        ' The two areas enter only as their ratio A2/A1. Both the English pair 2 and 1 and the
        ' metric pair 0.2 and 0.1 give (1 − 0.5)² = 0.25.
        Dim f = Shown(Of frmFFContraction)()
        ' H = K (V2^2/2g) (1 - A2/A1)^2 = 0.5 * 36/64.4 * (1 - 1/2)^2 = 0.070 ft
        f.txtbxK.Text = "0.5" : f.txtbxV1.Text = "3" : f.txtbxV2.Text = "6" : f.txtbxA1.Text = "2" : f.txtbxA2.Text = "1"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.070", f.lblOutput.Text)
        ' 0.5 * 4/19.62912 * (1 - 0.1/0.2)^2 = 0.0255 m
        f.cbxMetric.Checked = True
        ' K is not retyped, so the metric case keeps K = 0.5.
        f.txtbxV1.Text = "1" : f.txtbxV2.Text = "2" : f.txtbxA1.Text = "0.2" : f.txtbxA2.Text = "0.1"
        f.btnCalculate.PerformClick()
        ' The exact value is 0.5 × 4 / 19.62912 × 0.25 = 0.02547, which three decimals show as
        ' 0.025, not 0.026.
        Assert.Equal("0.025", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PressureFlowExpansion()
        ' Only the velocity difference matters in this head: 6 − 3 = 3, squared 9, times K = 1.
        Dim f = Shown(Of frmFFExpansion)()
        ' H = K (V1 - V2)^2/2g = 1 * 3^2 / 64.4 = 0.140 ft
        f.txtbxK.Text = "1" : f.txtbxV1.Text = "6" : f.txtbxV2.Text = "3" : f.txtbxA1.Text = "1" : f.txtbxA2.Text = "2"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.140", f.lblOutput.Text)
        ' 1 * 1^2 / 19.62912 = 0.0509 m
        f.cbxMetric.Checked = True
        f.txtbxV1.Text = "2" : f.txtbxV2.Text = "1" : f.txtbxA1.Text = "0.1" : f.txtbxA2.Text = "0.2"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.051", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PressureFlowBend()
        ' K comes from the angle alone: 0.25 × √(30/90) = 0.1443, shown to two decimals. H uses
        ' the unrounded K. A K of 0.14 would give 0.14 × 25 / 64.4 = 0.0544 and show 0.054, not
        ' 0.056.
        Dim f = Shown(Of frmFFBend)()
        ' K = 0.25 (30/90)^0.5 = 0.1443; H = K V^2/2g = 0.1443 * 25/64.4 = 0.0560 ft
        f.txtbxAngleD.Text = "30" : f.txtbxV1.Text = "5"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.14", f.lblOutputK.Text)
        ' This assertion is what separates the two roundings: 0.056 needs K = 0.1443.
        Assert.Equal("0.056", f.lblOutput.Text)
        ' 0.1443 * 1.5^2/19.62912 = 0.0165 m
        f.cbxMetric.Checked = True
        ' The angle stays 30, so K is unchanged and only the velocity and 2g differ.
        f.txtbxV1.Text = "1.5"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.017", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub BendRadiusTwoDiameters()
        ' K is read between table angles. 45° sits 5° above an entry of 0.13 and adds 0.006 per
        ' degree. 70° sits 10° above an entry of 0.22 and adds 0.002 per degree.
        Dim f = Shown(Of frmFFBendrDtwo)()
        ' 45 deg: K = 0.13 + 0.006 * 5 = 0.16; H = 0.16 * 25/64.4 = 0.0621 ft
        f.txtbxAngleD.Text = "45" : f.txtbxV1.Text = "5"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.16", f.lblOutputK.Text)
        Assert.Equal("0.062", f.lblOutput.Text)
        ' 70 deg: K = 0.22 + 0.002 * 10 = 0.24; H = 0.24 * 1.5^2/19.62912 = 0.0275 m
        f.cbxMetric.Checked = True
        ' Moving the angle to 70° together with the units checks a second interval of the table. K
        ' has no unit, so 0.24 holds in either unit.
        f.txtbxAngleD.Text = "70" : f.txtbxV1.Text = "1.5"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.24", f.lblOutputK.Text)
        Assert.Equal("0.028", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub BendRadiusSixDiameters()
        ' This uses the same angle interpolation with smaller steps for the wider bend radius.
        ' Only the head is asserted here, not K.
        Dim f = Shown(Of frmFFBendrDsix)()
        ' 45 deg: K = 0.11 + 0.003 * 5 = 0.125; H = 0.125 * 25/64.4 = 0.0485 ft
        f.txtbxAngleD.Text = "45" : f.txtbxV1.Text = "5"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.049", f.lblOutput.Text)
        ' 70 deg: K = 0.155 + 0.00075 * 10 = 0.1625; H = 0.1625 * 1.5^2/19.62912 = 0.0186 m
        f.cbxMetric.Checked = True
        f.txtbxAngleD.Text = "70" : f.txtbxV1.Text = "1.5"
        f.btnCalculate.PerformClick()
        ' 0.1625 × 2.25 / 19.62912 = 0.01863, shown as 0.019.
        Assert.Equal("0.019", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ManholeStraightAndTerminal()
        ' Two forms are driven side by side, each with its own boxes and its own Metric box. They
        ' share one velocity so that their K values can be compared: 0.05 for straight and 1 for
        ' terminal.
        Dim s = Shown(Of frmMHStraight)()
        Dim t = Shown(Of frmMHTerminal)()
        s.txtbxV1.Text = "5" : s.btnCalculate.PerformClick()
        t.txtbxV1.Text = "5" : t.btnCalculate.PerformClick()
        ' Straight: 0.05 * 25/64.4 = 0.0194 ft; terminal: 25/64.4 = 0.388 ft
        Assert.Equal("0.019", s.lblOutput.Text)
        Assert.Equal("0.388", t.lblOutput.Text)
        ' Metric is checked on each form separately before its click. Each form's result depends
        ' only on its own box.
        s.cbxMetric.Checked = True : s.txtbxV1.Text = "1.5" : s.btnCalculate.PerformClick()
        t.cbxMetric.Checked = True : t.txtbxV1.Text = "1.5" : t.btnCalculate.PerformClick()
        ' Straight: 0.05 * 2.25/19.62912 = 0.0057 m; terminal: 2.25/19.62912 = 0.1146 m
        Assert.Equal("0.006", s.lblOutput.Text)
        Assert.Equal("0.115", t.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ManholeBends()
        ' The same angle and velocity go into the unshaped and the curved bend forms. The
        ' difference in H (0.083 against 0.062) comes only from their K tables.
        Dim n = Shown(Of frmMHBend)()
        Dim c = Shown(Of frmMHBendCurved)()
        n.txtbxAngleD.Text = "30" : n.txtbxV1.Text = "5" : n.btnCalculate.PerformClick()
        c.txtbxAngleD.Text = "30" : c.txtbxV1.Text = "5" : c.btnCalculate.PerformClick()
        ' 30 deg, no shaping: K = 0.11 + 0.0105 * 10 = 0.215, H = 0.215 * 25/64.4 = 0.0835 ft
        ' 30 deg, curved: K = 0.09 + 0.007 * 10 = 0.16, H = 0.16 * 25/64.4 = 0.0621 ft
        Assert.Equal("0.083", n.lblOutput.Text)
        ' K is asserted only for the curved form at 30°; the unshaped K is checked at 90° below.
        Assert.Equal("0.16", c.lblOutputK.Text)
        Assert.Equal("0.062", c.lblOutput.Text)
        ' At 90° both forms use the last table interval, so K is 1.06 + 0.028 × 10 and 0.82 + 0.02
        ' × 10.
        n.cbxMetric.Checked = True : n.txtbxAngleD.Text = "90" : n.txtbxV1.Text = "1.5" : n.btnCalculate.PerformClick()
        c.cbxMetric.Checked = True : c.txtbxAngleD.Text = "90" : c.txtbxV1.Text = "1.5" : c.btnCalculate.PerformClick()
        ' 90 deg: K = 1.06 + 0.028 * 10 = 1.34, H = 1.34 * 2.25/19.62912 = 0.1536 m
        ' 90 deg, curved: K = 0.82 + 0.02 * 10 = 1.02, H = 1.02 * 2.25/19.62912 = 0.1169 m
        Assert.Equal("1.34", n.lblOutputK.Text)
        Assert.Equal("0.154", n.lblOutput.Text)
        Assert.Equal("0.117", c.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ManholeJunction()
        ' Each pipe's term is Q² / (g·A). The third pipe's term is weighted by the cosine of
        ' txtbxAngle, and the sum is divided by the mean of A1 and A2, 1.006. The depth step D2 −
        ' D1 is then added.
        Dim f = Shown(Of frmMHJunction)()
        ' H = ((Q2^2/gA2) - (Q1^2/gA1) - (Q3^2/gA3) cos 60) / ((A1+A2)/2) + D2 - D1
        '   = (25/(32.2*1.227) - 9/(32.2*0.785) - 4/(32.2*0.349)*0.5) / 1.006 + 1.25 - 1 = 0.348 ft
        f.txtbxQ1.Text = "3" : f.txtbxQ2.Text = "5" : f.txtbxQ3.Text = "2"
        f.txtbxA1.Text = "0.785" : f.txtbxA2.Text = "1.227" : f.txtbxA3.Text = "0.349"
        f.txtbxD1.Text = "1" : f.txtbxD2.Text = "1.25" : f.txtbxAngle.Text = "60"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.348", f.lblOutput.Text)
        ' No third pipe, entered as zero flow and zero area: (25/(32.2*1.227) - 9/(32.2*0.785)) / 1.006 + 0.25 = 0.525 ft
        f.txtbxQ3.Text = "0" : f.txtbxA3.Text = "0"
        ' Zero flow over zero area in the third term would be 0/0. The expected 0.525, which is
        ' (0.6328 − 0.3561) / 1.006 + 0.25, shows that this term counts as nothing.
        f.btnCalculate.PerformClick()
        Assert.Equal("0.525", f.lblOutput.Text)
        ' (0.14^2/(9.81456*0.11) - 0.08^2/(9.81456*0.07) - 0.05^2/(9.81456*0.03)*0.5) / 0.09 + 0.375 - 0.3 = 0.126 m
        f.cbxMetric.Checked = True
        ' txtbxAngle is not retyped, so 60° carries over. g becomes 9.81456 here, with no 2 in
        ' front of it.
        f.txtbxQ1.Text = "0.08" : f.txtbxQ2.Text = "0.14" : f.txtbxQ3.Text = "0.05"
        f.txtbxA1.Text = "0.07" : f.txtbxA2.Text = "0.11" : f.txtbxA3.Text = "0.03"
        f.txtbxD1.Text = "0.3" : f.txtbxD2.Text = "0.375"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.126", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsFieldsBack()
        ' boxes and values are paired by index. The same arrays fill the form and then check it
        ' after reopening, so their orders must stay aligned.
        Dim f = Shown(Of frmMHJunction)()
        f.txtbxTitle.Text = "MH 4"
        Dim boxes As TextBox() = {f.txtbxQ1, f.txtbxQ2, f.txtbxQ3, f.txtbxA1, f.txtbxA2, f.txtbxA3, f.txtbxD1, f.txtbxD2, f.txtbxAngle}
        Dim values As String() = {"3", "5", "2", "0.785", "1.227", "0.349", "1", "1.25", "60"}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
        f.btnCalculate.PerformClick()
        ' The calculation runs before saving, so the reopened form must show the stored result
        ' label as well as the inputs.
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.Equal("MH 4", f.txtbxTitle.Text)
        ' Every typed text must return exactly as entered, in the same box order.
        Assert.Equal(values, boxes.Select(Function(b) b.Text).ToArray())
        Assert.Equal("0.348", f.lblOutput.Text)
    End Sub
End Class
