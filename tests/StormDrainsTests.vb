''' <summary>
''' Covers the storm drain inlet menu and its six calculators. Each calculation test sets up a weir
''' form and an orifice form side by side, calculates in US units, then ticks Metric on the same
''' forms and calculates again with new inputs. The comments work out the expected values: weir
''' cases convert metric inputs to US units and the answer back, while orifice cases are worked
''' directly in SI. A final test saves and reopens the slotted orifice form.
''' </summary>
Public Class StormDrainsTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonOpensItsCalculator()
        ' All six buttons open their forms directly, with no picker in between.
        Dim menu = Shown(Of frmStormDrains)()
        Assert.IsType(Of frmInletSumpWeir)(Opened(Sub() menu.btnGratedWeir.PerformClick()))
        Assert.IsType(Of frmInletSumpOr)(Opened(Sub() menu.btnGratedOr.PerformClick()))
        Assert.IsType(Of frmInletCurbWeir)(Opened(Sub() menu.btnCurbWeir.PerformClick()))
        Assert.IsType(Of frmInletCurbOr)(Opened(Sub() menu.btnCurbOr.PerformClick()))
        Assert.IsType(Of frmInletSlottedWeir)(Opened(Sub() menu.btnSlottedWeir.PerformClick()))
        Assert.IsType(Of frmInletSlottedOr)(Opened(Sub() menu.btnSlottedOr.PerformClick()))
    End Sub

    <Fact>
    Public Sub GratedInletWeirAndOrifice()
        Dim w = Shown(Of frmInletSumpWeir)()
        Dim o = Shown(Of frmInletSumpOr)()
        ' Weir: Q = 3.0 L H^3/2 = 3 * 8 * 0.5^1.5 = 8.49 cfs; orifice: Q = 0.6A(2gH)^0.5 = 0.6 * 2 * (64.4 * 1)^0.5 = 9.63 cfs
        w.txtbxL.Text = "8" : w.txtbxH.Text = "0.5" : w.btnCalculate.PerformClick()
        o.txtbxA.Text = "2" : o.txtbxH.Text = "1" : o.btnCalculate.PerformClick()
        Assert.Equal("8.49", w.lblOutput.Text)
        Assert.Equal("9.63", o.lblOutput.Text)
        ' Weir: 3 * (4 m = 13.123 ft) * (0.3 m = 0.9843 ft)^1.5 = 38.443 cfs = 1.09 cms
        ' Orifice: 0.6 * 0.2 * (2 * 9.81456 * 0.3)^0.5 = 0.29 cms
        w.cbxMetric.Checked = True : w.txtbxL.Text = "4" : w.txtbxH.Text = "0.3" : w.btnCalculate.PerformClick()
        o.cbxMetric.Checked = True : o.txtbxA.Text = "0.2" : o.txtbxH.Text = "0.3" : o.btnCalculate.PerformClick()
        Assert.Equal("1.09", w.lblOutput.Text)
        Assert.Equal("0.29", o.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub CurbInletWeirAndOrifice()
        Dim w = Shown(Of frmInletCurbWeir)()
        Dim o = Shown(Of frmInletCurbOr)()
        ' Weir: Q = 3.0 L H^3/2 = 3 * 5 * 0.4^1.5 = 3.795 cfs; orifice: Q = 0.6A(2gH)^0.5 = 0.6 * 1 * (64.4 * 0.5)^0.5 = 3.405 cfs
        w.txtbxL.Text = "5" : w.txtbxH.Text = "0.4" : w.btnCalculate.PerformClick()
        o.txtbxA.Text = "1" : o.txtbxH.Text = "0.5" : o.btnCalculate.PerformClick()
        Assert.Equal("3.795", w.lblOutput.Text)
        Assert.Equal("3.405", o.lblOutput.Text)
        ' Weir: 3 * (1.5 m = 4.9213 ft) * (0.12 m = 0.3937 ft)^1.5 = 3.647 cfs = 0.103 cms
        ' Orifice: 0.6 * 0.1 * (2 * 9.81456 * 0.15)^0.5 = 0.103 cms
        w.cbxMetric.Checked = True : w.txtbxL.Text = "1.5" : w.txtbxH.Text = "0.12" : w.btnCalculate.PerformClick()
        o.cbxMetric.Checked = True : o.txtbxA.Text = "0.1" : o.txtbxH.Text = "0.15" : o.btnCalculate.PerformClick()
        Assert.Equal("0.103", w.lblOutput.Text)
        Assert.Equal("0.103", o.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SlottedInletWeirAndOrifice()
        Dim w = Shown(Of frmInletSlottedWeir)()
        Dim o = Shown(Of frmInletSlottedOr)()
        ' Weir: L = Q/(3.125(d^3/2)) = 0.5 / (3.125 * 2^1.5) = 0.057 ft
        ' Orifice: L = Q/(0.5w((2gd)^0.5)) = 1 / (0.5 * 0.146 * (64.4 * 3/12)^0.5) = 3.414 ft
        w.txtbxQ.Text = "0.5" : w.txtbxd.Text = "2" : w.btnCalculate.PerformClick()
        o.txtbxQ.Text = "1" : o.txtbxw.Text = "0.146" : o.txtbxd.Text = "3" : o.btnCalculate.PerformClick()
        Assert.Equal("0.057", w.lblOutput.Text)
        Assert.Equal("3.414", o.lblOutput.Text)
        ' Weir: Q = 0.014 cms = 0.4944 cfs, d = 50 mm = 1.9685 in: L = 0.4944 / (3.125 * 1.9685^1.5) = 0.0573 ft = 0.017 m
        ' Orifice: 0.03 / (0.5 * 0.045 * (2 * 9.81456 * 0.075)^0.5) = 1.099 m
        w.cbxMetric.Checked = True : w.txtbxQ.Text = "0.014" : w.txtbxd.Text = "50" : w.btnCalculate.PerformClick()
        o.cbxMetric.Checked = True : o.txtbxQ.Text = "0.03" : o.txtbxw.Text = "0.045" : o.txtbxd.Text = "75" : o.btnCalculate.PerformClick()
        Assert.Equal("0.017", w.lblOutput.Text)
        Assert.Equal("1.099", o.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsFieldsBack()
        ' The round trip reuses the metric orifice case above, so the restored output must be the
        ' same 1.099 and Metric must still be ticked.
        Dim f = Shown(Of frmInletSlottedOr)()
        f.txtbxTitle.Text = "Slot 2" : f.cbxMetric.Checked = True
        f.txtbxQ.Text = "0.03" : f.txtbxw.Text = "0.045" : f.txtbxd.Text = "75"
        f.btnCalculate.PerformClick()
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.Equal({"Slot 2", "0.03", "0.045", "75", "1.099"}, {f.txtbxTitle.Text, f.txtbxQ.Text, f.txtbxw.Text, f.txtbxd.Text, f.lblOutput.Text})
        Assert.True(f.cbxMetric.Checked)
    End Sub
End Class
