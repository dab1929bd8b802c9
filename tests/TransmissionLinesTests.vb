''' <summary>
''' The Transmission Lines menu and its nine calculators, driven through their own boxes and
''' buttons. Expected values are worked from each form's printed formula with exact unit
''' factors (1 ft = 0.3048 m, 1 in = 25.4 mm, 1 gal = 3.785411784 L, 1 lbf = 4.4482216 N).
''' </summary>
Public Class TransmissionLinesTests
    Inherits FormTest

    ''' <summary>Parses a shown number and checks it within a relative 1e-5.</summary>
    Private Shared Sub AssertNear(ByVal expected As Double, ByVal text As String)
        Assert.Equal(expected, Double.Parse(text), Math.Abs(expected) * 0.00001)
    End Sub

    <Fact>
    Public Sub EachMenuButtonOpensItsCalculator()
        Dim menu As frmForceMainsPumps = Shown(Of frmForceMainsPumps)()
        Assert.IsType(Of frmHeadLossCalc)(Opened(Sub() menu.btnHeadLoss.PerformClick()))
        Assert.IsType(Of frmPumpDesign)(Opened(Sub() menu.btnPumpDesign.PerformClick()))
        Assert.IsType(Of frmThrustBlocksBends)(Opened(Sub() menu.btnThrustBlocksBends.PerformClick()))
        Assert.IsType(Of frmThrustBlocksBranch)(Opened(Sub() menu.btnThrustBlocksBranch.PerformClick()))
        Assert.IsType(Of frmPipeFrictResist)(Opened(Sub() menu.btnPipeFrictResist.PerformClick()))
        Assert.IsType(Of frmRestrainedJointLength)(Opened(Sub() menu.btnRestrainedJointL.PerformClick()))
        Assert.IsType(Of frmFrictionLoss)(Opened(Sub() menu.btnFrictionLoss.PerformClick()))
        Assert.IsType(Of frmMinorLosses)(Opened(Sub() menu.btnMinorLosses.PerformClick()))
        Assert.IsType(Of frmHeadPSI)(Opened(Sub() menu.btnConvertHead.PerformClick()))
    End Sub

    <Fact>
    Public Sub TransmissionLineDesignGivesVelocityHeadsAndTDH()
        Dim f As frmHeadLossCalc = Shown(Of frmHeadLossCalc)()
        f.txtboxHs.Text = "50" : f.txtboxL.Text = "1000" : f.txtboxD.Text = "6"
        f.txtboxGPM.Text = "300" : f.txtboxC.Text = "120" : f.txtboxK.Text = "5"
        f.btnCalculate.PerformClick()
        ' V = (300/448.831 cfs)/(3.1416(0.5)^2/4) = 0.66841/0.19635 = 3.404 fps
        Assert.Equal("3.404", f.lblOutputV.Text)
        ' hf = 10.44(1000)(300^1.85)/(120^1.85 * 6^4.8655) = 9.307 ft
        Assert.Equal("9.307", f.lblOutputhf.Text)
        ' hm = 5(3.404^2)/64.4 = 0.900 ft; TDH = 50 + 9.307 + 0.900 = 60.206 ft
        Assert.Equal("0.900", f.lblOutputhm.Text)
        Assert.Equal("60.206", f.lblOutputTDH.Text)

        ' Metric: 15 m, 300 m, 150 mm, 1000 lpm = 264.172 gpm, worked in ft and back to m.
        f.cbxMetric.Checked = True
        f.txtboxHs.Text = "15" : f.txtboxL.Text = "300" : f.txtboxD.Text = "150" : f.txtboxGPM.Text = "1000"
        For i As Integer = 1 To 2 ' a second click gives the same result
            f.btnCalculate.PerformClick()
            ' V = 0.016667 cms / (3.1416(0.15)^2/4) = 0.943 m/s
            Assert.Equal("0.943", f.lblOutputV.Text)
            ' hf = 10.44(984.25)(264.172^1.85)/(120^1.85 * 5.9055^4.8655) = 7.821 ft = 2.384 m
            Assert.Equal("2.384", f.lblOutputhf.Text)
            ' hm = 5(3.0943^2)/64.4 = 0.7434 ft = 0.227 m; TDH = 15 + 2.3838 + 0.2266 = 17.610 m
            Assert.Equal("0.227", f.lblOutputhm.Text)
            Assert.Equal("17.610", f.lblOutputTDH.Text)
        Next
    End Sub

    <Fact>
    Public Sub MinorLossesGiveVelocityHeadLossAndEquivalentLength()
        Dim f As frmMinorLosses = Shown(Of frmMinorLosses)()
        f.txtboxD.Text = "6" : f.txtboxcfs.Text = "1" : f.txtboxC.Text = "130" : f.txtboxK.Text = "3"
        f.btnCalculate.PerformClick()
        ' V = 1/(3.1416(0.5)^2/4) = 5.093 fps; hm = 3(5.093^2)/64.4 = 1.208 ft
        Assert.Equal("5.093", f.lblOutputV.Text)
        Assert.Equal("1.208", f.lblOutputhm.Text)
        ' Le = hm(130^1.85)(6^4.8655)/(10.44(448.831^1.85)) = 1.2084/0.016911 = 71.451 ft
        Assert.Equal("71.451", f.lblOutputLe.Text)

        ' Metric, lpm taking precedence over the cms box: 150 mm, 1000 lpm.
        f.cbxMetric.Checked = True
        f.txtboxD.Text = "150" : f.txtboxGPM.Text = "1000"
        f.btnCalculate.PerformClick()
        f.btnCalculate.PerformClick()
        ' V = 0.016667/(3.1416(0.15)^2/4) = 0.943 m/s; hm = 3(0.943^2)/(2 x 9.8146) = 0.136 m
        Assert.Equal("0.943", f.lblOutputV.Text)
        Assert.Equal("0.136", f.lblOutputhm.Text)
        ' Le = 0.4460 ft / (hf per ft 0.0068524) = 65.090 ft = 19.839 m
        Assert.Equal("19.839", f.lblOutputLe.Text)
    End Sub

    <Fact>
    Public Sub NewFormsCalculateNothingWhileAFieldIsEmpty()
        Dim t As frmHeadLossCalc = Shown(Of frmHeadLossCalc)()
        t.txtboxL.Text = "1000" : t.txtboxD.Text = "6" : t.txtboxGPM.Text = "300" : t.txtboxC.Text = "120" : t.txtboxK.Text = "5"
        t.btnCalculate.PerformClick() ' static head empty
        Assert.Equal({"", "", "", ""}, {t.lblOutputV.Text, t.lblOutputhf.Text, t.lblOutputhm.Text, t.lblOutputTDH.Text})
        Dim m As frmMinorLosses = Shown(Of frmMinorLosses)()
        m.txtboxD.Text = "6" : m.txtboxC.Text = "130" : m.txtboxK.Text = "3"
        m.btnCalculate.PerformClick() ' no flow
        Assert.Equal({"", "", ""}, {m.lblOutputV.Text, m.lblOutputhm.Text, m.lblOutputLe.Text})
    End Sub

    <Fact>
    Public Sub TransmissionLineDesignSavesAndOpens()
        Dim f As frmHeadLossCalc = Shown(Of frmHeadLossCalc)()
        f.txtbxTitle.Text = "Line A" : f.cbxMetric.Checked = True
        f.txtboxHs.Text = "15" : f.txtboxL.Text = "300" : f.txtboxD.Text = "150"
        f.txtboxcfs.Text = "0.02" : f.txtboxC.Text = "120" : f.txtboxK.Text = "5"
        f.btnCalculate.PerformClick()
        Dim results As String() = {f.lblOutputV.Text, f.lblOutputhf.Text, f.lblOutputhm.Text, f.lblOutputTDH.Text}
        f.cbxMetric.Checked = False
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.Equal("Line A", f.txtbxTitle.Text)
        Assert.False(f.cbxMetric.Checked) ' saved as English
        Assert.Equal({"15", "300", "150", "", "0.02", "120", "5"}, {f.txtboxHs.Text, f.txtboxL.Text, f.txtboxD.Text, f.txtboxGPM.Text, f.txtboxcfs.Text, f.txtboxC.Text, f.txtboxK.Text})
        Assert.Equal(results, {f.lblOutputV.Text, f.lblOutputhf.Text, f.lblOutputhm.Text, f.lblOutputTDH.Text})
    End Sub

    <Fact>
    Public Sub FrictionHeadLossInBothUnits()
        Dim f As frmFrictionLoss = Shown(Of frmFrictionLoss)()
        f.txtboxL.Text = "1000" : f.txtboxD.Text = "8" : f.txtboxGPM.Text = "500" : f.txtboxC.Text = "100"
        f.btnCalculate.PerformClick()
        ' hf = 10.44(1000)(500^1.85)/(100^1.85 * 8^4.8655) = 8.276 ft
        Assert.Equal("8.276", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.txtboxL.Text = "300" : f.txtboxD.Text = "200" : f.txtboxGPM.Text = "2000"
        f.btnCalculate.PerformClick()
        ' 984.25 ft, 7.874 in, 528.34 gpm: hf = 9.745 ft = 2.970 m
        Assert.Equal("2.970", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PumpDesignInBothUnits()
        Dim f As frmPumpDesign = Shown(Of frmPumpDesign)()
        f.txtbxTDH.Text = "40" : f.txtbxGPM.Text = "300" : f.txtbxPumpE.Text = "75" : f.txtbxMotorE.Text = "90"
        f.Button1.PerformClick()
        ' WHP = 300(40)/3960 = 3.030; BHP = 3.030/0.75 = 4.040; input = 4.040/0.90 = 4.489
        Assert.Equal({"3.030", "4.040", "4.489"}, {f.lblOutputWHP.Text, f.lblOutputBHP.Text, f.lblOutputMtrIn.Text})
        f.cbxMetric.Checked = True
        f.txtbxTDH.Text = "12" : f.txtbxGPM.Text = "" : f.txtbxCFS.Text = "0.05"
        f.Button1.PerformClick()
        ' WHP = 62.4(1.76573 cfs)(39.370 ft)/550 = 7.887 hp = 5.881 kW; /0.75 = 7.842; /0.90 = 8.713
        Assert.Equal({"5.881", "7.842", "8.713"}, {f.lblOutputWHP.Text, f.lblOutputBHP.Text, f.lblOutputMtrIn.Text})
    End Sub

    <Fact>
    Public Sub ThrustBlockAtABendInBothUnits()
        Dim f As frmThrustBlocksBends = Shown(Of frmThrustBlocksBends)()
        f.txtbxp.Text = "100" : f.txtbxR.Text = "6" : f.txtbxAngle.Text = "90" : f.txtbxa.Text = "2000" : f.txtbxFS.Text = "1.5"
        f.btnCalculate.PerformClick()
        ' T = (2)3.14159(6^2)(100)sin(45) = 15994.37 lb; A = 15994.37(1.5)/2000 = 11.996 sf
        AssertNear(15994.365, f.lblOutputT.Text)
        Assert.Equal("11.996", f.lblOutputA.Text)
        f.cbxMetric.Checked = True
        f.txtbxp.Text = "700" : f.txtbxR.Text = "150" : f.txtbxAngle.Text = "45" : f.txtbxa.Text = "100000"
        f.btnCalculate.PerformClick()
        ' 101.526 psi, 5.9055 in: T = (2)3.14159(34.875)(101.526)sin(22.5) = 8513.60 lb = 37870.38 N
        ' A = 37870.38(1.5)/100000 = 0.568 sm
        AssertNear(37870.385, f.lblOutputT.Text)
        Assert.Equal("0.568", f.lblOutputA.Text)
    End Sub

    <Fact>
    Public Sub ThrustBlockAtABranchInBothUnits()
        Dim f As frmThrustBlocksBranch = Shown(Of frmThrustBlocksBranch)()
        f.txtbxp.Text = "100" : f.txtbxR.Text = "6" : f.txtbxa.Text = "2000" : f.txtbxFS.Text = "1.5"
        f.btnCalculate.PerformClick()
        ' T = 3.14159(6^2)(100) = 11309.72 lb; A = 11309.72(1.5)/2000 = 8.482 sf
        AssertNear(11309.724, f.lblOutputT.Text)
        Assert.Equal("8.482", f.lblOutputA.Text)
        f.cbxMetric.Checked = True
        f.txtbxp.Text = "700" : f.txtbxR.Text = "150" : f.txtbxa.Text = "100000"
        f.btnCalculate.PerformClick()
        ' T = 3.14159(150 mm)^2(700 kPa) = 49480.0 N; A = 49480.0(1.5)/100000 = 0.742 sm
        AssertNear(49480.043, f.lblOutputT.Text)
        Assert.Equal("0.742", f.lblOutputA.Text)
    End Sub

    <Fact>
    Public Sub RestrainedJointLengthInBothUnits()
        Dim f As frmRestrainedJointLength = Shown(Of frmRestrainedJointLength)()
        f.txtbxp.Text = "100" : f.txtbxR.Text = "6" : f.txtbxAngle.Text = "90" : f.txtbxs.Text = "1000"
        f.txtbxFS.Text = "1.5" : f.txtbxD.Text = "12.5" : f.txtbxf.Text = "100"
        f.btnCalculate.PerformClick()
        ' L = 4(3.1416)(36)(100)(1.5)(1)/(2(100)(1) + (12.5/12)(1000)) = 67858.56/1241.67 = 54.651 ft
        Assert.Equal("54.651", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.txtbxp.Text = "700" : f.txtbxR.Text = "150" : f.txtbxs.Text = "50000" : f.txtbxD.Text = "320" : f.txtbxf.Text = "1500"
        f.btnCalculate.PerformClick()
        ' 101.526 psi, 5.9055 in, 1044.27 psf, 12.598 in, 102.78 plf: L = 51.264 ft = 15.625 m
        Assert.Equal("15.625", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub PipeFrictionalResistanceIncludesCoverInBothUnits()
        Dim f As frmPipeFrictResist = Shown(Of frmPipeFrictResist)()
        f.txtbxA.Text = "3.14" : f.txtbxfc.Text = "0.5" : f.txtbxCs.Text = "200" : f.txtbxw.Text = "120" : f.txtbxR.Text = "0.5"
        f.txtbxH.Text = "4" : f.txtbxfp.Text = "0.7" : f.txtbxAngle.Text = "30" : f.txtbxD.Text = "12"
        f.btnCalculate.PerformClick()
        ' f = 3.14(0.5)(200) + 3.1416(120)(0.5)(4)(1)tan(21) = 314 + 289.427 = 603.427 plf (was 386.357 without H)
        Assert.Equal("603.427", f.lblOutput.Text)
        ' s = 120(4 + 0.5)tan^2(60) + 2(200)tan(60) = 1620 + 692.820 = 2312.820 psf
        Assert.Equal("2,312.820", f.lblOutputs.Text)
        f.cbxMetric.Checked = True
        f.txtbxA.Text = "1" : f.txtbxCs.Text = "10000" : f.txtbxw.Text = "1900" : f.txtbxH.Text = "1.2" : f.txtbxD.Text = "300"
        f.btnCalculate.PerformClick()
        ' 3.2808 sf/lf, 208.854 psf, 1900 kg/m3 = 118.613 pcf, 3.937 ft, 11.811 in:
        ' f = 342.61 + 277.14 = 619.75 plf = 9044.595 N/m; s = 2299.55 psf = 110103.19 N/sm
        Assert.Equal("9,044.595", f.lblOutput.Text)
        AssertNear(110103.188, f.lblOutputs.Text) ' the program's rounded unit factors move the last digit
    End Sub

    <Fact>
    Public Sub HeadAndPressureConvertTheSameOnEveryClick()
        Dim f As frmHeadPSI = Shown(Of frmHeadPSI)()
        f.txtbxhf.Text = "20" : f.txtbxpf.Text = "10"
        f.btnCalculate.PerformClick()
        ' pf = 0.4328(20) = 8.656 psi; hf = 2.3106(10) = 23.106 ft
        Assert.Equal({"8.656", "23.106"}, {f.lblOutputpf.Text, f.lblOutputhf.Text})
        f.cbxMetric.Checked = True
        f.txtbxhf.Text = "10" : f.txtbxpf.Text = "100"
        For i As Integer = 1 To 2 ' the second click used to show 321.201 kPa and 1.481 m
            f.btnCalculate.PerformClick()
            ' pf = 0.4328(32.808 ft) = 14.199 psi = 97.902 kPa; hf = 2.3106(14.5038 psi) = 33.512 ft = 10.215 m
            Assert.Equal({"97.902", "10.215"}, {f.lblOutputpf.Text, f.lblOutputhf.Text})
        Next
    End Sub
End Class
