''' <summary>The four weirs and the Parshall flume, through their own boxes and buttons.</summary>
Public Class WeirTests
    Inherits FormTest

    <Fact>
    Public Sub RectangularWeirGivesItsFormula()
        Dim f As frmWeirRectangle = Shown(Of frmWeirRectangle)()
        ' B = 10 - 0.1(2)(1) = 9.8; C = (0.6035 + 0.0813(1/2) + 0.000295/2)(1 + 0.00361/1)^1.5 = 0.6478;
        ' Q = (2/3)(0.6478)(9.8)(8.024961)(1)^1.5 = 33.963 cfs
        f.txtbxH.Text = "1"
        f.txtbxB.Text = "10"
        f.txtbxY.Text = "2"
        ' Setting rbtn2 gives the factor 2 in B = 10 - 0.1(2)(1), which shortens the 10 ft crest
        ' to 9.8 ft before Q is taken.
        f.rbtn2.Checked = True
        f.btnCalculate.PerformClick()
        ' The label is compared as text, so the form has to show exactly three decimals.
        Assert.Equal("33.963", f.lblOutput.Text)
        ' Metric, no contractions: H = 0.3 m, B = 3 m, Y = 0.6 m are 0.984, 9.843, 1.969 ft;
        ' Q = 33.311 cfs x 0.028316847 = 0.943 cms, the same on a second click
        f.cbxMetric.Checked = True
        ' rbtn0 drops the contraction term, so B stays at the full 9.843 ft.
        f.rbtn0.Checked = True
        f.txtbxH.Text = "0.3"
        f.txtbxB.Text = "3"
        f.txtbxY.Text = "0.6"
        f.btnCalculate.PerformClick()
        ' Only the value after the second click is checked, so any drift between clicks fails this
        ' test, such as inputs being rescaled to feet again on a repeat. The later metric cases
        ' repeat this pattern.
        f.btnCalculate.PerformClick()
        Assert.Equal("0.943", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ContractedRectangularWeirGivesItsFormula()
        Dim f As frmWeirRectangleC = Shown(Of frmWeirRectangleC)()
        ' Q = 3.33(5 - 0.2(1))(1)^1.5 = 3.33(4.8) = 15.984 cfs
        f.txtbxH.Text = "1"
        f.txtbxB.Text = "5"
        ' The crest is shortened by 0.2 H, so with H = 1 the 5 ft crest counts as 4.8 ft. In the
        ' metric case, 0.2(0.9843) gives the 0.1969 that is deducted.
        f.btnCalculate.PerformClick()
        Assert.Equal("15.984", f.lblOutput.Text)
        ' H = 0.3 m = 0.9843 ft, B = 2 m = 6.5617 ft: 3.33(6.5617 - 0.1969)(0.9843)^1.5 = 20.696 cfs = 0.586 cms
        f.cbxMetric.Checked = True
        f.txtbxH.Text = "0.3"
        f.txtbxB.Text = "2"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        Assert.Equal("0.586", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TrapezoidalWeirGivesItsFormula()
        Dim f As frmWeirTrapezoidal = Shown(Of frmWeirTrapezoidal)()
        ' Q = 3.367(2)(1)^1.5 = 6.734 cfs
        f.txtbxH.Text = "1"
        f.txtbxB.Text = "2"
        f.btnCalculate.PerformClick()
        ' With H = 1 the head term is 1, so the result is just 3.367 times the 2 ft crest.
        Assert.Equal("6.734", f.lblOutput.Text)
        ' H = 0.5 m = 1.6404 ft, B = 1 m = 3.2808 ft: 3.367(3.2808)(1.6404)^1.5 = 23.209 cfs = 0.657 cms
        f.cbxMetric.Checked = True
        f.txtbxH.Text = "0.5"
        f.txtbxB.Text = "1"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        Assert.Equal("0.657", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TriangularWeirGivesItsFormula()
        Dim f As frmWeirTriangle = Shown(Of frmWeirTriangle)()
        ' Q = (8/15)(0.58)(8.024961)tan(45 deg.)(1)^2.5 = 2.482 cfs
        f.txtbxH.Text = "1"
        f.txtbxAngle.Text = "90"
        f.txtbxC.Text = "0.58"
        f.btnCalculate.PerformClick()
        Assert.Equal("2.482", f.lblOutput.Text)
        ' H = 0.5 m = 1.6404 ft: (8/15)(0.6)(8.024961)tan(30 deg.)(1.6404)^2.5 = 5.110 cfs = 0.145 cms
        ' (in metres: (8/15)(0.6)(2 x 9.81)^0.5 tan(30 deg.)(0.5)^2.5 = 0.145 cms)
        f.cbxMetric.Checked = True
        f.txtbxH.Text = "0.5"
        f.txtbxAngle.Text = "60"
        f.txtbxC.Text = "0.6"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        Assert.Equal("0.145", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TriangularWeirDoesNothingWhileABoxIsEmptyOrNotANumber()
        ' One form is reused, so each click sees the boxes as the lines before it left them.
        Dim f As frmWeirTriangle = Shown(Of frmWeirTriangle)()
        f.txtbxH.Text = "1"
        f.txtbxAngle.Text = "90"
        f.btnCalculate.PerformClick()
        ' C is still empty, so no result is shown at all.
        Assert.Equal("", f.lblOutput.Text)
        f.txtbxC.Text = "0.58"
        f.btnCalculate.PerformClick()
        Assert.Equal("2.482", f.lblOutput.Text)
        ' With the angle unreadable, the new H = 2 has to be ignored. Had it been used, Q would be
        ' 2.482 × 2^2.5 ≈ 2.482 × 5.657 ≈ 14.04, so the unchanged 2.482 shows that no calculation
        ' ran.
        f.txtbxAngle.Text = "ninety"
        f.txtbxH.Text = "2"
        f.btnCalculate.PerformClick()
        Assert.Equal("2.482", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ParshallFlumeGivesItsFormula()
        Dim f As frmParshallFlume = Shown(Of frmParshallFlume)()
        ' B = 1 ft: K = 4.00, N = 1.522(1)^0.026 = 1.522; Q = 4.00(1)(2)^1.522 = 11.488 cfs
        f.txtbxH.Text = "2"
        ' B is exactly 1 ft, which takes K = 4.00 and not the 4.09 used for widths under 1 ft, so
        ' this case pins the boundary to the not-under side.
        f.txtbxB.Text = "1"
        f.btnCalculate.PerformClick()
        Assert.Equal("11.488", f.lblOutput.Text)
        ' B = 0.2 m = 0.6562 ft (under 1 ft: K = 4.09), N = 1.522(0.6562)^0.026 = 1.5054;
        ' H = 0.4 m = 1.3123 ft: Q = 4.09(0.6562)(1.3123)^1.5054 = 4.041 cfs = 0.114 cms
        f.cbxMetric.Checked = True
        f.txtbxH.Text = "0.4"
        f.txtbxB.Text = "0.2"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        Assert.Equal("0.114", f.lblOutput.Text)
    End Sub
End Class

''' <summary>The two Froude-number forms.</summary>
Public Class FroudeTests
    Inherits FormTest

    <Fact>
    Public Sub RectangularSectionGivesItsFormula()
        Dim f As frmChannelFroudeR = Shown(Of frmChannelFroudeR)()
        ' Fr = 10/((32.2)(2))^0.5 = 10/8.025 = 1.25
        f.txtbxV.Text = "10"
        f.txtbxD.Text = "2"
        f.btnCalculate.PerformClick()
        ' The Froude forms show two decimals: 10/8.025 is 1.2461, which rounds to 1.25.
        Assert.Equal("1.25", f.lblOutput.Text)
        ' Fr = 3/((9.81)(1))^0.5 = 0.96 (in feet: 9.8425/(32.2 x 3.2808)^0.5 = 0.96)
        f.cbxMetric.Checked = True
        f.txtbxV.Text = "3"
        f.txtbxD.Text = "1"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        Assert.Equal("0.96", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub OtherSectionGivesItsFormula()
        Dim f As frmChannelFroudeOther = Shown(Of frmChannelFroudeOther)()
        ' Fr = ((100^2)(10)/((32.2)(20^3)))^0.5 = (100000/257600)^0.5 = 0.62
        f.txtbxQ.Text = "100"
        f.txtbxB.Text = "10"
        f.txtbxA.Text = "20"
        f.btnCalculate.PerformClick()
        ' (100000/257600)^0.5 is 0.6231, shown as 0.62.
        Assert.Equal("0.62", f.lblOutput.Text)
        ' Fr = ((2^2)(3)/((9.81)(4^3)))^0.5 = (12/627.6)^0.5 = 0.14
        f.cbxMetric.Checked = True
        f.txtbxQ.Text = "2"
        f.txtbxB.Text = "3"
        f.txtbxA.Text = "4"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        ' (12/627.6)^0.5 is 0.1383, shown as 0.14.
        Assert.Equal("0.14", f.lblOutput.Text)
    End Sub
End Class
