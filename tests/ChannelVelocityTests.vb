''' <summary>
''' The six velocity calculators that the velocity button opens through frmChannelSections.
''' Expected values: V = (1.486/n)R^(2/3)S^(1/2) in English, V = (1.00/n)R^(2/3)S^(1/2) in Metric,
''' with the same numbers typed in both units, so A, Wp and R read the same in both.
''' </summary>
Public Class ChannelVelocityTests
    Inherits FormTest

    ''' <summary>
    ''' These velocity forms follow the flow tests' pattern: English first, then the Metric box
    ''' alone on the same form. So 2.177 / 1.486 = 1.465 must hold between the two runs.
    ''' </summary>
    <Fact>
    Public Sub AnySectionGivesManningVelocity()
        ' There is no area box here, so the label is the velocity computed from R, S and n alone.
        Dim f As frmChannelV = Shown(Of frmChannelV)()
        f.txtbxR.Text = "1.5"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.02"
        f.btnCalculate.PerformClick()
        ' 1.5^(2/3) = 1.3104, 0.0005^0.5 = 0.022361: 1.486/0.02 × 1.3104 × 0.022361 = 2.177
        Assert.Equal("2.177", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' 1.00/0.02 × 1.3104 × 0.022361 = 1.465
        Assert.Equal("1.465", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub RectangleGivesManningVelocity()
        ' A slope of 0.005, ten times the flow test's, gives √S = 0.070711. The same rectangle is
        ' thus checked against a different slope term.
        Dim f As frmChannelVRectangle = Shown(Of frmChannelVRectangle)()
        f.txtbxw.Text = "4"
        f.txtbxd.Text = "1.5"
        f.txtbxS.Text = "0.005"
        f.txtbxn.Text = "0.035"
        f.btnCalculate.PerformClick()
        ' A = 4 × 1.5 = 6, Wp = 2 × 1.5 + 4 = 7, R = 0.8571, R^(2/3) = 0.9023, S^0.5 = 0.070711
        ' V = 1.486/0.035 × 0.9023 × 0.070711 = 2.709
        Assert.Equal({"6.000", "7.000", "0.857", "2.709"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' Geometry labels are unchanged by units: 2.709 / 1.486 = 1.823.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' V = 1.00/0.035 × 0.9023 × 0.070711 = 1.823
        Assert.Equal({"6.000", "7.000", "0.857", "1.823"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub HalfCircleGivesManningVelocity()
        ' This is the same partly filled circle as the flow test, with a slope of 0.001 (√S =
        ' 0.031623). The geometry labels match that test and only the velocity differs.
        Dim f As frmChannelVCircle = Shown(Of frmChannelVCircle)()
        f.txtbxw.Text = "4"
        f.txtbxd.Text = "1"
        f.txtbxS.Text = "0.001"
        f.txtbxn.Text = "0.04"
        f.btnCalculate.PerformClick()
        ' θ = 2 acos((2 - 1)/2) = 2.0944 rad; top width = 4 sin(θ/2) = 3.464
        ' A = 4²/8 × (2.0944 - sin 2.0944) = 2 × (2.0944 - 0.8660) = 2.457, Wp = 4 × 2.0944/2 = 4.189
        ' R = 0.5865, R^(2/3) = 0.7007: V = 1.486/0.04 × 0.7007 × 0.031623 = 0.823
        Assert.Equal({"3.464", "2.457", "4.189", "0.587", "0.823"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The same segment in Metric: 0.823 / 1.486 = 0.554.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' V = 1.00/0.04 × 0.7007 × 0.031623 = 0.554
        Assert.Equal({"3.464", "2.457", "4.189", "0.587", "0.554"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub ParabolaGivesManningVelocity()
        ' As in the flow test, width 6 and depth 1.5 make this parabola's labels match the
        ' rectangle's, so the two velocity tests expect identical values.
        Dim f As frmChannelVParabola = Shown(Of frmChannelVParabola)()
        f.txtbxw.Text = "6"
        f.txtbxd.Text = "1.5"
        f.txtbxS.Text = "0.005"
        f.txtbxn.Text = "0.035"
        f.btnCalculate.PerformClick()
        ' A = 2/3 × 6 × 1.5 = 6, Wp = 6 + 8 × 1.5²/(3 × 6) = 7, R = 0.8571, R^(2/3) = 0.9023
        ' V = 1.486/0.035 × 0.9023 × 0.070711 = 2.709
        Assert.Equal({"6.000", "7.000", "0.857", "2.709"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' V = 1.00/0.035 × 0.9023 × 0.070711 = 1.823
        Assert.Equal({"6.000", "7.000", "0.857", "1.823"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub TrapezoidGivesManningVelocity()
        ' The bottom width of 3 adds 3 to the top width and to the wetted perimeter, and 3 × 2 = 6
        ' to the area, on top of the two triangles 4 and 2.
        Dim f As frmChannelVTrapezoid = Shown(Of frmChannelVTrapezoid)()
        f.txtbxw.Text = "3"
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.txtbxd.Text = "2"
        f.txtbxS.Text = "0.004"
        f.txtbxn.Text = "0.025"
        f.btnCalculate.PerformClick()
        ' Side runs 2/0.5 = 4 and 2/1 = 2: top width 4 + 2 + 3 = 9, A = 4 + 2 + 6 = 12
        ' Wp = √20 + √8 + 3 = 10.301, R = 1.1650, R^(2/3) = 1.1072, S^0.5 = 0.063246
        ' V = 1.486/0.025 × 1.1072 × 0.063246 = 4.162
        Assert.Equal({"9.000", "12.000", "10.301", "1.165", "4.162"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The Metric ratio holds again: 4.162 / 1.486 = 2.801.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' V = 1.00/0.025 × 1.1072 × 0.063246 = 2.801
        Assert.Equal({"9.000", "12.000", "10.301", "1.165", "2.801"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' Both sides vertical is a rectangle: A = 6, Wp = 2 + 2 + 3 = 7, V = 1.486/0.025 × (6/7)^(2/3) × 0.063246 = 3.392
        f.cbxMetric.Checked = False : f.txtbxs1.Text = "0" : f.txtbxs2.Text = "0"
        ' The line above unchecks Metric before typing the zero slopes, so this click uses 1.486
        ' again and 3.392 is an English velocity.
        f.btnCalculate.PerformClick()
        ' A top width of 3.000 shows that a slope of 0 adds no run, and a wetted perimeter of
        ' 7.000 counts each vertical wall as the full depth 2.
        Assert.Equal({"3.000", "6.000", "7.000", "0.857", "3.392"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub VditchGivesManningVelocity()
        ' No bottom width box: the top width is the runs 4 + 2, and the wetted perimeter is the
        ' two sloped sides only.
        Dim f As frmChannelVVditch = Shown(Of frmChannelVVditch)()
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.txtbxd.Text = "2"
        f.txtbxS.Text = "0.002"
        f.txtbxn.Text = "0.035"
        f.btnCalculate.PerformClick()
        ' Side runs 2/0.5 = 4 and 2/1 = 2: top width 6, A = 4 + 2 = 6, Wp = √20 + √8 = 7.301
        ' R = 0.8219, R^(2/3) = 0.8774, S^0.5 = 0.044721: V = 1.486/0.035 × 0.8774 × 0.044721 = 1.666
        Assert.Equal({"6.000", "6.000", "7.301", "0.822", "1.666"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The Metric ratio holds: 1.666 / 1.486 = 1.121.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' V = 1.00/0.035 × 0.8774 × 0.044721 = 1.121
        Assert.Equal({"6.000", "6.000", "7.301", "0.822", "1.121"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub
End Class
