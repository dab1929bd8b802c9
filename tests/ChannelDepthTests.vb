''' <summary>
''' The five critical depth calculators that the flow depth button opens through
''' frmChannelSectionsd. g = 32.2 ft/s² in English and 9.81 m/s² in Metric; the half circle and
''' trapezoid formulas are English-unit fits, so their Metric case is worked in ft and cfs
''' (1 cms = 35.3147 cfs, 1 m = 3.2808 ft) and turned back to metres.
''' </summary>
Public Class ChannelDepthTests
    Inherits FormTest

    <Fact>
    Public Sub RectangleGivesCriticalDepth()
        Dim f As frmChanneldRectangle = Shown(Of frmChanneldRectangle)()
        f.txtbxQ.Text = "100"
        f.txtbxw.Text = "10"
        f.btnCalculate.PerformClick()
        ' (100²/(32.2 × 10²))^(1/3) = 3.1056^(1/3) = 1.459
        Assert.Equal("1.459", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' (100²/(9.81 × 10²))^(1/3) = 10.194^(1/3) = 2.168
        Assert.Equal("2.168", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub HalfCircleGivesCriticalDepth()
        Dim f As frmChanneldCircle = Shown(Of frmChanneldCircle)()
        f.txtbxQ.Text = "8"
        f.txtbxw.Text = "3"
        f.btnCalculate.PerformClick()
        ' 0.325 × (8/3)^(2/3) + 0.083 × 3 = 0.325 × 1.9230 + 0.249 = 0.874
        Assert.Equal("0.874", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 8 × 35.3147 = 282.52 cfs, w = 3 × 3.2808 = 9.8424 ft:
        ' 0.325 × (282.52/9.8424)^(2/3) + 0.083 × 9.8424 = 3.8637 ft × 0.3048 = 1.178
        Assert.Equal("1.178", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub ParabolaGivesCriticalDepth()
        Dim f As frmChanneldParabola = Shown(Of frmChanneldParabola)()
        f.txtbxQ.Text = "100"
        f.txtbxw.Text = "10"
        f.btnCalculate.PerformClick()
        ' 3 × (100² × 10/32.2)^(1/3)/(2 × 10) = 3 × 3105.59^(1/3)/20 = 3 × 14.5898/20 = 2.188
        Assert.Equal("2.188", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' 3 × (100² × 10/9.81)^(1/3)/20 = 3 × 21.6825/20 = 3.252
        Assert.Equal("3.252", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub TrapezoidGivesCriticalDepth()
        Dim f As frmChanneldTrapezoid = Shown(Of frmChanneldTrapezoid)()
        f.txtbxQ.Text = "100"
        f.txtbxw.Text = "10"
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.btnCalculate.PerformClick()
        ' z = 1/((0.5 + 1)/2) = 1.3333: 0.81 × (100²/(32.2 × 1.3333^0.75 × 10^1.25))^0.27 - 10/(30 × 1.3333)
        ' = 1.6541 - 0.25 = 1.404
        Assert.Equal("1.404", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' Q = 3531.47 cfs, w = 32.808 ft: 0.81 × (3531.47²/(32.2 × 1.3333^0.75 × 32.808^1.25))^0.27
        ' - 32.808/(30 × 1.3333) = 7.5913 - 0.8202 = 6.7711 ft × 0.3048 = 2.064
        Assert.Equal("2.064", f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub VditchGivesCriticalDepth()
        Dim f As frmChanneldVditch = Shown(Of frmChanneldVditch)()
        f.txtbxQ.Text = "10"
        f.txtbxs1.Text = "0.5"
        f.txtbxs2.Text = "1"
        f.btnCalculate.PerformClick()
        ' z = 1/((0.5 + 1)/2) = 1.3333: (2 × 10²/(32.2 × 1.3333²))^0.2 = 3.4938^0.2 = 1.284
        Assert.Equal("1.284", f.lblOutput.Text)
        f.cbxMetric.Checked = True
        f.btnCalculate.PerformClick()
        ' (2 × 10²/(9.81 × 1.3333²))^0.2 = 11.4679^0.2 = 1.629
        Assert.Equal("1.629", f.lblOutput.Text)
    End Sub
End Class
