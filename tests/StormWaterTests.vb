' Metric cases: 1 ha = 2.4711 ac, 1 in = 25.4 mm, 1 ft = 0.3048 m, 1 cfs = 0.0283168 cms.
Public Class StormWaterTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonOpensItsCalculator()
        ' Each button opens its calculator directly, with no picker in between.
        Dim menu = Shown(Of frmStormWtr)()
        Assert.IsType(Of frmStormWtrRatMet)(Opened(Sub() menu.btnRatMethod.PerformClick()))
        Assert.IsType(Of frmStormWtrModRatMet)(Opened(Sub() menu.btnModRatMeth.PerformClick()))
        Assert.IsType(Of frmStormWtrTCChannel)(Opened(Sub() menu.btnTCChannelFlow.PerformClick()))
        Assert.IsType(Of frmStormWtrTCOFIzz)(Opened(Sub() menu.btnTCOFlIzzard.PerformClick()))
        Assert.IsType(Of frmStormWtrTCOFFAA)(Opened(Sub() menu.btnTCOFlFAA.PerformClick()))
        Assert.IsType(Of frmRainfallIntensity)(Opened(Sub() menu.btnRainI.PerformClick()))
    End Sub

    <Fact>
    Public Sub RationalMethods()
        Dim r = Shown(Of frmStormWtrRatMet)()
        Dim m = Shown(Of frmStormWtrModRatMet)()
        ' Q = CIA = 0.5 * 4 * 10 = 20.000 cfs; Q = C(I-F)A = 0.6 * (5 - 1) * 10 = 24.000 cfs
        r.txtbxC.Text = "0.5" : r.txtbxI.Text = "4" : r.txtbxA.Text = "10" : r.btnCalculate.PerformClick()
        m.txtbxC.Text = "0.6" : m.txtbxI.Text = "5" : m.txtbxF.Text = "1" : m.txtbxA.Text = "10" : m.btnCalculate.PerformClick()
        Assert.Equal("20.000", r.lblOutput.Text)
        Assert.Equal("24.000", m.lblOutput.Text)
        ' 0.5 * (100 mm/hr = 3.937 in/hr) * (4 ha = 9.884 ac) = 19.457 cfs = 0.551 cms
        ' 0.6 * ((120 - 20) mm/hr = 3.937 in/hr) * (5 ha = 12.355 ac) = 29.186 cfs = 0.826 cms
        r.cbxMetric.Checked = True : r.txtbxI.Text = "100" : r.txtbxA.Text = "4" : r.btnCalculate.PerformClick()
        ' I - F is 100 mm/hr, the same intensity as the plain rational case, so only C and the
        ' area differ between the two metric results.
        m.cbxMetric.Checked = True : m.txtbxI.Text = "120" : m.txtbxF.Text = "20" : m.txtbxA.Text = "5" : m.btnCalculate.PerformClick()
        Assert.Equal("0.551", r.lblOutput.Text)
        Assert.Equal("0.826", m.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TimeOfConcentrationChannelFlow()
        Dim f = Shown(Of frmStormWtrTCChannel)()
        ' Tc = L/V(60) = 1800 / (3 * 60) = 10.000 min
        f.txtbxL.Text = "1800" : f.txtbxV.Text = "3"
        f.btnCalculate.PerformClick()
        Assert.Equal("10.000", f.lblOutput.Text)
        ' 450 m / (1.5 mps * 60) = 5.000 min
        f.cbxMetric.Checked = True
        ' Metric takes length in metres and velocity in metres per second, so the ratio needs no
        ' unit conversion and still gives minutes.
        f.txtbxL.Text = "450" : f.txtbxV.Text = "1.5"
        f.btnCalculate.PerformClick()
        Assert.Equal("5.000", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TimeOfConcentrationFAA()
        Dim f = Shown(Of frmStormWtrTCOFFAA)()
        ' Tc = 1.8(1.1 - C)Lo^1/2 / S^1/3 = 1.8 * 0.8 * 400^0.5 / 0.008^(1/3) = 1.8 * 0.8 * 20 / 0.2 = 144.00 min
        f.txtbxC.Text = "0.3" : f.txtbxLo.Text = "400" : f.txtbxS.Text = "0.008"
        f.btnCalculate.PerformClick()
        Assert.Equal("144.00", f.lblOutput.Text)
        ' Lo = 100 m = 328.084 ft: 1.8 * 0.8 * 328.084^0.5 / 0.2 = 130.41 min
        f.cbxMetric.Checked = True
        ' C = 0.3 and S = 0.008 have no units and carry over, so Lo is the only input converted
        ' from metres to feet.
        f.txtbxLo.Text = "100"
        f.btnCalculate.PerformClick()
        Assert.Equal("130.41", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TimeOfConcentrationIzzard()
        Dim f = Shown(Of frmStormWtrTCOFIzz)()
        ' b = (0.0007I + Cr)/S^1/3 = (0.0021 + 0.012) / 0.3 = 0.047; Tc = 41 b Lo^1/3 / (CI)^2/3 = 41 * 0.047 * 200^(1/3) / 2.7^(2/3) = 5.81 min
        f.txtbxC.Text = "0.9" : f.txtbxI.Text = "3" : f.txtbxLo.Text = "200" : f.txtbxCr.Text = "0.012" : f.txtbxS.Text = "0.027"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.05", f.lblOutputb.Text)
        Assert.Equal("5.81", f.lblOutputTc.Text)
        ' I = 75 mm/hr = 2.9528 in/hr, Lo = 60 m = 196.85 ft: b = (0.0020669 + 0.012) / 0.3 = 0.04689; Tc = 41 * b * 196.85^(1/3) / (0.9 * 2.9528)^(2/3) = 5.83 min
        f.cbxMetric.Checked = True
        f.txtbxI.Text = "75" : f.txtbxLo.Text = "60"
        f.btnCalculate.PerformClick()
        Assert.Equal("5.83", f.lblOutputTc.Text)
    End Sub

    <Fact>
    Public Sub RainfallIntensity()
        Dim f = Shown(Of frmRainfallIntensity)()
        ' I = K/(tc + b) = 170 / (25 + 25) = 3.400 in/h, or 3.4 * 2.54 = 8.636 cm/h
        f.txtbxK.Text = "170" : f.txtbxtc.Text = "25" : f.txtbxb.Text = "25"
        f.btnCalculate.PerformClick()
        Assert.Equal("3.400", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        ' Calculate is pressed again with no input changed, so the metric result is the same
        ' intensity expressed in cm/h.
        f.btnCalculate.PerformClick()
        Assert.Equal("8.636", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsFieldsBack()
        Dim f = Shown(Of frmStormWtrTCOFIzz)()
        f.txtbxTitle.Text = "Lot 7"
        ' boxes and values are parallel arrays: the loop fills box i with value i, and the later
        ' Select reads the boxes back in the same order.
        Dim boxes As TextBox() = {f.txtbxC, f.txtbxI, f.txtbxLo, f.txtbxCr, f.txtbxS}
        Dim values As String() = {"0.9", "3", "200", "0.012", "0.027"}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
        f.btnCalculate.PerformClick()
        ' Metric is left unticked, so this round trip covers the US case with both of its outputs.
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.Equal("Lot 7", f.txtbxTitle.Text)
        Assert.Equal(values, boxes.Select(Function(b) b.Text).ToArray())
        ' The b and Tc labels are expected back with the text they had when saved.
        Assert.Equal({"0.05", "5.81"}, {f.lblOutputb.Text, f.lblOutputTc.Text})
    End Sub
End Class
