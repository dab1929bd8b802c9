''' <summary>
''' Drives the gravity sewer menu and its calculators through their controls: each test shows a
''' form, types into its text boxes, ticks fill and Metric options, clicks Calculate and compares
''' the formatted label text with values worked out in the comments. The menu test answers the
''' round-or-arch picker before it clicks a pipe button, so one button leads to two calculators.
''' Many second cases reuse the same form with Metric ticked and replace only some boxes, so values
''' such as S, n, Ct, Cs and F carry over from the first case. Save then Open round trips check that
''' the title and inputs survive Clear, and in one test the output and the Metric tick as well.
''' </summary>
Public Class GravitySewerTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonOpensItsCalculator()
        ' The menu form stays open across every click below, and each result is checked with
        ' IsType, which fails on a subclass as well as on a different form.
        Dim menu = Shown(Of frmGravitySewer)()
        ' The pipe buttons ask frmRndArch first: Round Pipe (Yes) or Arch Pipe (No).
        Dim pick = Function(button As Button, round As Boolean) As Form
                       ' WhenModal is called before the click that opens the modal picker, so the
                       ' answer is already in place while the click waits on it. True presses
                       ' btnRndPipe and False presses btnArchPipe. The DirectCast throws, failing
                       ' the test, if the dialog that appears is not a frmRndArch.
                       WhenModal(Sub(d) If round Then DirectCast(d, frmRndArch).btnRndPipe.PerformClick() Else DirectCast(d, frmRndArch).btnArchPipe.PerformClick())
                       Return Opened(Sub() button.PerformClick())
                   End Function
        ' Each pipe button is pressed twice, once for each picker answer, which reaches the six
        ' round and arch calculators for velocity, flow and slope.
        Assert.IsType(Of frmRndPipeV)(pick(menu.btnVelocity, True))
        Assert.IsType(Of frmArchPipeV)(pick(menu.btnVelocity, False))
        Assert.IsType(Of frmRndPipeQ)(pick(menu.btnVolumeFlow, True))
        Assert.IsType(Of frmArchPipeQ)(pick(menu.btnVolumeFlow, False))
        Assert.IsType(Of frmRndPipeS)(pick(menu.btnSlope, True))
        Assert.IsType(Of frmArchPipeS)(pick(menu.btnSlope, False))
        ' The remaining buttons open their forms with no picker, so they go straight through
        ' Opened.
        Assert.IsType(Of frmGravityMinorLosses)(Opened(Sub() menu.btnMinorLosses.PerformClick()))
        Assert.IsType(Of frmStormDrains)(Opened(Sub() menu.btnStormDrains.PerformClick()))
        Assert.IsType(Of frmTrenchLDRigidPipe)(Opened(Sub() menu.btnTrenchLDRigid.PerformClick()))
        Assert.IsType(Of frmTrenchLDFlexPipe)(Opened(Sub() menu.btnTrenchLDFlex.PerformClick()))
        Assert.IsType(Of frmDistLDPipe)(Opened(Sub() menu.btnUniformLD.PerformClick()))
        Assert.IsType(Of frmConcLDPipe)(Opened(Sub() menu.btnConcLD.PerformClick()))
    End Sub

    <Fact>
    Public Sub RoundPipeVelocity()
        Dim f = Shown(Of frmRndPipeV)()
        ' Full: R = D/4 = 0.25 ft; V = 1.486/0.013 * 0.25^(2/3) * 0.01^0.5 = 4.536 fps
        f.rbtnFull.Checked = True
        f.txtbxD.Text = "12" : f.txtbxS.Text = "0.01" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        Assert.Equal("4.536", f.lblOutput.Text)
        ' 3/4 full: R = 0.302 * 300/25.4/12 ft; V = 1.486/0.013 * R^(2/3) * 0.1 * 0.3048 = 1.552 mps
        f.cbxMetric.Checked = True : f.rbtnThreeFourths.Checked = True
        ' Only D is replaced, and S = 0.01 and n = 0.013 stay in their boxes. With Metric ticked,
        ' D is read in millimetres and the result is shown in metres per second.
        f.txtbxD.Text = "300"
        f.btnCalculate.PerformClick()
        Assert.Equal("1.552", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub RoundPipeFlow()
        Dim f = Shown(Of frmRndPipeQ)()
        ' 1/2 full, D = 1 ft: A = 0.393, R = 0.25; Q = 1.486*0.393/0.013 * 0.25^(2/3) * 0.1 = 1.783 cfs; * 448.831 = 800.162 gpm
        f.rbtnHalf.Checked = True
        f.txtbxD.Text = "12" : f.txtbxS.Text = "0.01" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        Assert.Equal("1.783", f.lblOutputCFS.Text)
        ' The gpm label comes from the unrounded flow, about 1.7828 cfs, and not from the shown
        ' 1.783. The shown value would give 1.783 * 448.831 = 800.266.
        Assert.Equal("800.162", f.lblOutputGPM.Text)
        ' Full, D = 300 mm = 0.98425 ft: Q = 1.486*0.785*D^2/0.013 * (D/4)^(2/3) * 0.1 = 3.4134 cfs = 0.097 cms = 5,799.422 lpm
        f.cbxMetric.Checked = True : f.rbtnFull.Checked = True
        ' With Metric ticked, the same two labels carry cubic metres per second and litres per
        ' minute, and 5,799.422 shows that the output uses a thousands separator.
        f.txtbxD.Text = "300"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.097", f.lblOutputCFS.Text)
        Assert.Equal("5,799.422", f.lblOutputGPM.Text)
    End Sub

    <Fact>
    Public Sub RoundPipeSlope()
        Dim f = Shown(Of frmRndPipeS)()
        ' Full, D = 1 ft: S = (0.013*3 / (1.486*0.785*0.25^(2/3)))^2 = 0.0071
        f.rbtnFull.Checked = True
        f.txtbxD.Text = "12" : f.txtbxQ.Text = "3" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        ' The slope comes from Manning's equation solved for S by squaring the ratio above, and
        ' the label keeps four decimals.
        Assert.Equal("0.0071", f.lblOutputS.Text)
        ' 3/4 full, D = 300 mm = 0.98425 ft, Q = 0.08 cms = 2.8252 cfs: S = (0.013*Q / (1.486*0.632*D^2*(0.302*D)^(2/3)))^2 = 0.0082
        f.cbxMetric.Checked = True : f.rbtnThreeFourths.Checked = True
        ' Only n = 0.013 carries over from the first case.
        f.txtbxD.Text = "300" : f.txtbxQ.Text = "0.08"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.0082", f.lblOutputS.Text)
    End Sub

    <Fact>
    Public Sub WithoutAFillOptionNothingIsCalculatedAndSaveKeepsEveryLine()
        ' No fill option is checked on this freshly shown form, so Calculate is expected to leave
        ' the slope label empty instead of producing a number.
        Dim s = Shown(Of frmRndPipeS)()
        s.txtbxD.Text = "12" : s.txtbxQ.Text = "3" : s.txtbxn.Text = "0.013"
        s.btnCalculate.PerformClick()
        Assert.Equal("", s.lblOutputS.Text)
        Dim q = Shown(Of frmArchPipeQ)()
        q.txtbxTitle.Text = "No fill" : q.txtbxD.Text = "18" : q.txtbxB.Text = "22" : q.txtbxS.Text = "0.01" : q.txtbxn.Text = "0.013"
        ' SaveThenOpen takes the save menu item, the Clear button and the open menu item, in that
        ' order. Because Clear runs between save and open, the asserted boxes can only have come
        ' back from the saved file.
        SaveThenOpen(q.ToolStripMenuItem3, q.btnClear, q.ToolStripMenuItem1)
        ' Every input line, the title included, is expected back even though no fill was chosen
        ' and nothing was calculated.
        Assert.Equal({"No fill", "18", "22", "0.01", "0.013"}, {q.txtbxTitle.Text, q.txtbxD.Text, q.txtbxB.Text, q.txtbxS.Text, q.txtbxn.Text})
        ' After a full-pipe result, Clear and a new D with no fill give no flow from the old R and A
        Dim r = Shown(Of frmRndPipeQ)()
        r.rbtnFull.Checked = True
        r.txtbxD.Text = "12" : r.txtbxS.Text = "0.01" : r.txtbxn.Text = "0.013"
        r.btnCalculate.PerformClick()
        r.btnClear.PerformClick()
        r.txtbxTitle.Text = "No fill" : r.txtbxD.Text = "24" : r.txtbxS.Text = "0.01" : r.txtbxn.Text = "0.013"
        r.btnCalculate.PerformClick()
        Assert.Equal({"", ""}, {r.lblOutputCFS.Text, r.lblOutputGPM.Text})
        ' Saving after an empty result still writes the title and all three inputs, and Open
        ' restores them.
        SaveThenOpen(r.ToolStripMenuItem3, r.btnClear, r.ToolStripMenuItem1)
        Assert.Equal({"No fill", "24", "0.01", "0.013"}, {r.txtbxTitle.Text, r.txtbxD.Text, r.txtbxS.Text, r.txtbxn.Text})
    End Sub

    <Fact>
    Public Sub ArchPipeVelocity()
        Dim f = Shown(Of frmArchPipeV)()
        ' Full, D = 1.5 ft: R = 0.299*1.5; V = 1.486/0.013 * R^(2/3) * 0.1 = 6.698 fps
        f.rbtnFull.Checked = True
        ' Arch pipes take span B as well as rise D, but the full-pipe velocity above uses only R =
        ' 0.299 D.
        f.txtbxD.Text = "18" : f.txtbxB.Text = "22" : f.txtbxS.Text = "0.01" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        Assert.Equal("6.698", f.lblOutput.Text)
        ' 1/2 full, D = 450 mm = 1.4764 ft: R = 0.312*D; V = 1.486/0.013 * R^(2/3) * 0.1 * 0.3048 = 2.078 mps
        f.cbxMetric.Checked = True : f.rbtnHalf.Checked = True
        f.txtbxD.Text = "450" : f.txtbxB.Text = "560"
        f.btnCalculate.PerformClick()
        Assert.Equal("2.078", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ArchPipeFlow()
        Dim f = Shown(Of frmArchPipeQ)()
        ' 3/4 full, D = 1.5 ft, B = 22/12 ft: A = 0.662*D*B, R = 0.364*D; Q = 1.486*A/0.013 * R^(2/3) * 0.1 = 13.901 cfs; * 448.831 = 6,239.420 gpm
        f.rbtnThreeFourths.Checked = True
        f.txtbxD.Text = "18" : f.txtbxB.Text = "22" : f.txtbxS.Text = "0.01" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        ' In the flow case the area scales with D * B, so unlike velocity the span changes the
        ' result.
        Assert.Equal("13.901", f.lblOutputCFS.Text)
        Assert.Equal("6,239.420", f.lblOutputGPM.Text)
        ' Full, D = 450 mm, B = 560 mm: A = 0.788*D*B, R = 0.299*D; Q = 14.165 cfs = 0.401 cms = 24,066.573 lpm
        f.cbxMetric.Checked = True : f.rbtnFull.Checked = True
        ' Metric reads D and B in millimetres, and S = 0.01 and n = 0.013 carry over.
        f.txtbxD.Text = "450" : f.txtbxB.Text = "560"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.401", f.lblOutputCFS.Text)
        Assert.Equal(24066.573, CDbl(f.lblOutputGPM.Text), 0.01) ' the program's 0.0630902 l/s per gpm is rounded
    End Sub

    <Fact>
    Public Sub ArchPipeSlope()
        Dim f = Shown(Of frmArchPipeS)()
        ' 1/2 full, D = 1.5 ft, B = 22/12 ft: S = (0.013*6 / (1.486*0.451*D*B*(0.312*D)^(2/3)))^2 = 0.0049
        f.rbtnHalf.Checked = True
        f.txtbxD.Text = "18" : f.txtbxB.Text = "22" : f.txtbxQ.Text = "6" : f.txtbxn.Text = "0.013"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.0049", f.lblOutputS.Text)
        ' Full, D = 450 mm, B = 560 mm, Q = 0.3 cms = 10.594 cfs: S = (0.013*Q / (1.486*0.788*D*B*(0.299*D)^(2/3)))^2 = 0.0056
        f.cbxMetric.Checked = True : f.rbtnFull.Checked = True
        f.txtbxD.Text = "450" : f.txtbxB.Text = "560" : f.txtbxQ.Text = "0.3"
        f.btnCalculate.PerformClick()
        Assert.Equal("0.0056", f.lblOutputS.Text)
    End Sub

    <Fact>
    Public Sub TrenchLoadRigidPipe()
        Dim f = Shown(Of frmTrenchLDRigidPipe)()
        ' Wt = Ct w Bt^2 = 1.5 * 120 * (30/12)^2 = 1,125.00 plf
        f.txtbxCt.Text = "1.5" : f.txtbxw.Text = "120" : f.txtbxBt.Text = "30"
        f.btnCalculate.PerformClick()
        Assert.Equal("1,125.00", f.lblOutput.Text)
        ' 1.5 * 1900 kg/m3 * 9.80665 * 0.75^2 m = 15,721.29 N/m
        f.cbxMetric.Checked = True
        ' In metric, w is a density in kg/m3 that becomes a unit weight through g = 9.80665, and
        ' Bt is in millimetres. Both results keep two decimals with a thousands separator.
        f.txtbxw.Text = "1900" : f.txtbxBt.Text = "750"
        f.btnCalculate.PerformClick()
        Assert.Equal("15,721.29", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TrenchLoadFlexPipe()
        Dim f = Shown(Of frmTrenchLDFlexPipe)()
        ' W = H w Bc = 10 * 120 * 24/12 = 2,400.00 plf
        f.txtbxH.Text = "10" : f.txtbxw.Text = "120" : f.txtbxBc.Text = "24"
        f.btnCalculate.PerformClick()
        Assert.Equal("2,400.00", f.lblOutput.Text)
        ' 3 m * 1900 kg/m3 * 9.80665 * 0.6 m = 33,538.74 N/m
        f.cbxMetric.Checked = True
        ' Every box is replaced here, so nothing carries over from the US case.
        f.txtbxH.Text = "3" : f.txtbxw.Text = "1900" : f.txtbxBc.Text = "600"
        f.btnCalculate.PerformClick()
        Assert.Equal("33,538.74", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub DistributedLoad()
        Dim f = Shown(Of frmDistLDPipe)()
        ' Wd = Cs p F Bc = 0.1 * 500 * 1.5 * 24/12 = 150.000 plf
        f.txtbxCs.Text = "0.1" : f.txtbxp.Text = "500" : f.txtbxF.Text = "1.5" : f.txtbxBc.Text = "24"
        f.btnCalculate.PerformClick()
        Assert.Equal("150.000", f.lblOutput.Text)
        ' 0.1 * 25000 Pa * 1.5 * 0.6 m = 2,250.000 N/m
        f.cbxMetric.Checked = True
        ' Cs and F carry over. p is entered in kPa, so 25 becomes 25000 Pa, and Bc is in
        ' millimetres, so 600 becomes 0.6 m.
        f.txtbxp.Text = "25" : f.txtbxBc.Text = "600"
        f.btnCalculate.PerformClick()
        Assert.Equal("2,250.000", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ConcentratedLoad()
        Dim f = Shown(Of frmConcLDPipe)()
        ' Wc = Cs P F / L = 0.1 * 500 * 1.5 / 3 = 25.000
        f.txtbxCs.Text = "0.1" : f.txtbxp.Text = "500" : f.txtbxF.Text = "1.5" : f.txtbxL.Text = "3"
        f.btnCalculate.PerformClick()
        Assert.Equal("25.000", f.lblOutput.Text)
        ' P = 25 kPa = 522.13 psf, L = 1 m = 3.2808 ft: 0.1 * 522.13 * 1.5 / 3.2808 = 23.872 plf * 14.5939 = 348.386 Nlm
        f.cbxMetric.Checked = True
        ' Cs = 0.1 and F = 1.5 carry over, and only p and L are replaced.
        f.txtbxp.Text = "25" : f.txtbxL.Text = "1"
        f.btnCalculate.PerformClick()
        Assert.Equal("348.386", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsFieldsBack()
        ' This round trip checks that the result label and the Metric tick are restored, not just
        ' the input boxes.
        Dim f = Shown(Of frmTrenchLDFlexPipe)()
        f.txtbxTitle.Text = "Trench A" : f.cbxMetric.Checked = True
        f.txtbxH.Text = "3" : f.txtbxw.Text = "1900" : f.txtbxBc.Text = "600"
        f.btnCalculate.PerformClick()
        SaveThenOpen(f.ToolStripMenuItem3, f.btnClear, f.ToolStripMenuItem1)
        Assert.Equal({"Trench A", "3", "1900", "600", "33,538.74"}, {f.txtbxTitle.Text, f.txtbxH.Text, f.txtbxw.Text, f.txtbxBc.Text, f.lblOutput.Text})
        Assert.True(f.cbxMetric.Checked)
    End Sub
End Class
