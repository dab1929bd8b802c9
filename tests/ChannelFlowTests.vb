''' <summary>
''' The six flow calculators that the flow button opens through frmChannelSections.
''' Expected values: Q = (1.486A/n)R^(2/3)S^(1/2) in English, Q = (1.00A/n)R^(2/3)S^(1/2) in
''' Metric, with the same numbers typed in both units, so A, Wp and R read the same in both.
''' </summary>
Public Class ChannelFlowTests
    Inherits FormTest

    ''' <summary>
    ''' Each test fills one form in English units, then checks only the Metric box on that same form
    ''' and clicks again, so every typed number stays in its box. The two flows must then differ by
    ''' exactly the English coefficient: 4.354 / 1.486 = 2.930.
    ''' </summary>
    <Fact>
    Public Sub AnySectionGivesManningFlow()
        ' This form takes the area and the hydraulic radius as inputs and has no geometry labels,
        ' so only the flow label is checked.
        Dim f As frmChannelQ = Shown(Of frmChannelQ)()
        f.txtbxA.Text = "4"
        f.txtbxR.Text = "1.5"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.04"
        f.btnCalculate.PerformClick()
        ' 1.5^(2/3) = 1.3104, 0.0005^0.5 = 0.022361: 1.486 × 4/0.04 × 1.3104 × 0.022361 = 4.354
        Assert.Equal("4.354", f.lblOutput.Text)
        ' The box is set before the second click, so the recalculation reads the Metric choice
        ' while the four inputs stay as typed.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' 1.00 × 4/0.04 × 1.3104 × 0.022361 = 2.930
        Assert.Equal("2.930", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub RectangleGivesManningFlow()
        ' Width and depth are the only geometry inputs. Area, wetted perimeter and radius are
        ' outputs, and all four labels are compared in one array, so a wrong geometry step fails
        ' the same assertion as a wrong flow.
        Dim f As frmChannelQRectangle = Shown(Of frmChannelQRectangle)()
        f.txtbxw.Text = "4"
        f.txtbxd.Text = "1.5"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.035"
        f.btnCalculate.PerformClick()
        ' A = 4 × 1.5 = 6, Wp = 2 × 1.5 + 4 = 7, R = 0.8571, R^(2/3) = 0.9023, S^0.5 = 0.022361
        ' Q = 1.486 × 6/0.035 × 0.9023 × 0.022361 = 5.140
        Assert.Equal({"6.000", "7.000", "0.857", "5.140"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The geometry has no unit constant, so only the last label changes between units: 5.140 /
        ' 1.486 = 3.459.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 1.00 × 6/0.035 × 0.9023 × 0.022361 = 3.459
        Assert.Equal({"6.000", "7.000", "0.857", "3.459"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub HalfCircleGivesManningFlow()
        ' A depth of 1 in a diameter of 4 fills only a quarter of the height. The wetted shape is
        ' therefore the segment whose central angle θ is set by the depth, and its top width is
        ' the chord, 3.464, not the diameter.
        Dim f As frmChannelQCircle = Shown(Of frmChannelQCircle)()
        f.txtbxw.Text = "4"
        f.txtbxd.Text = "1"
        f.txtbxS.Text = "0.005"
        f.txtbxn.Text = "0.04"
        f.btnCalculate.PerformClick()
        ' θ = 2 acos((2 - 1)/2) = 2.0944 rad; top width = 4 sin(θ/2) = 3.464
        ' A = 4²/8 × (2.0944 - 0.8660) = 2.457, Wp = 4 × 2.0944/2 = 4.189, R = 0.5865, R^(2/3) = 0.7007
        ' Q = 1.486 × 2.4567/0.04 × 0.7007 × 0.070711 = 4.522
        Assert.Equal({"3.464", "2.457", "4.189", "0.587", "4.522"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The same segment labels must survive the unit switch, and 3.043 × 1.486 = 4.522 ties the
        ' two flows together.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 1.00 × 2.4567/0.04 × 0.7007 × 0.070711 = 3.043
        Assert.Equal({"3.464", "2.457", "4.189", "0.587", "3.043"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub ParabolaGivesManningFlow()
        ' A top width of 6 and a depth of 1.5 make the parabola's area and wetted perimeter equal
        ' the rectangle test's 6 and 7. Both tests therefore expect the same labels and the same
        ' flows.
        Dim f As frmChannelQParabola = Shown(Of frmChannelQParabola)()
        f.txtbxw.Text = "6"
        f.txtbxd.Text = "1.5"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.035"
        f.btnCalculate.PerformClick()
        ' A = 2/3 × 6 × 1.5 = 6, Wp = 6 + 8 × 1.5²/(3 × 6) = 7, R = 0.8571, R^(2/3) = 0.9023
        ' Q = 1.486 × 6/0.035 × 0.9023 × 0.022361 = 5.140
        Assert.Equal({"6.000", "7.000", "0.857", "5.140"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' The ratio holds again: 5.140 / 1.486 = 3.459.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 1.00 × 6/0.035 × 0.9023 × 0.022361 = 3.459
        Assert.Equal({"6.000", "7.000", "0.857", "3.459"}, {f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub TrapezoidGivesManningFlow()
        ' txtbxs1 and txtbxs2 are given different slopes. If one slope were used for both sides,
        ' or the two were swapped, the expected top width and wetted perimeter would still fail;
        ' only the area would not catch it.
        Dim f As frmChannelQTrapezoid = Shown(Of frmChannelQTrapezoid)()
        f.txtbxw.Text = "1"
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.txtbxd.Text = "1"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.04"
        f.btnCalculate.PerformClick()
        ' Side runs 1/0.5 = 2 and 1/1 = 1: top width 2 + 1 + 1 = 4, A = 1 + 0.5 + 1 = 2.5
        ' Wp = √5 + √2 + 1 = 4.650, R = 0.5376, R^(2/3) = 0.6612
        ' Q = 1.486 × 2.5/0.04 × 0.6612 × 0.022361 = 1.373
        Assert.Equal({"4.000", "2.500", "4.650", "0.538", "1.373"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' Check of the unit ratio: 0.924 × 1.486 = 1.373.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 1.00 × 2.5/0.04 × 0.6612 × 0.022361 = 0.924
        Assert.Equal({"4.000", "2.500", "4.650", "0.538", "0.924"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub VditchGivesManningFlow()
        ' The V ditch has no bottom width box. Its top width is just the two side runs, and its
        ' area is two right triangles: 4 × 2 / 2 + 2 × 2 / 2 = 6.
        Dim f As frmChannelQVditch = Shown(Of frmChannelQVditch)()
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.txtbxd.Text = "2"
        f.txtbxS.Text = "0.0005"
        f.txtbxn.Text = "0.04"
        f.btnCalculate.PerformClick()
        ' Side runs 2/0.5 = 4 and 2/1 = 2: top width 6, A = 4 + 2 = 6, Wp = √20 + √8 = 7.301
        ' R = 0.8219, R^(2/3) = 0.8774: Q = 1.486 × 6/0.04 × 0.8774 × 0.022361 = 4.373
        Assert.Equal({"6.000", "6.000", "7.301", "0.822", "4.373"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
        ' Only the velocity factor changes: 2.943 × 1.486 = 4.373.
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 1.00 × 6/0.04 × 0.8774 × 0.022361 = 2.943
        Assert.Equal({"6.000", "6.000", "7.301", "0.822", "2.943"}, {f.lblOutputTW.Text, f.lblOutputA.Text, f.lblOutputWp.Text, f.lblOutputR.Text, f.lblOutput.Text})
    End Sub
End Class
