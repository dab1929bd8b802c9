''' <summary>The open channels menu, its two section pickers, and a Save then Open round trip.</summary>
Public Class OpenChannelMenuTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonAndSectionOpensItsCalculator()
        ' The channel menu stays open for every click, and the first seven buttons open their
        ' calculators with no picker.
        Dim menu As frmOpenChannels = Shown(Of frmOpenChannels)()
        Assert.IsType(Of frmChannelFroudeR)(Opened(Sub() menu.btnChannelFroudeR.PerformClick()))
        Assert.IsType(Of frmChannelFroudeOther)(Opened(Sub() menu.btnChannelFroudeOther.PerformClick()))
        Assert.IsType(Of frmWeirRectangleC)(Opened(Sub() menu.btnRectangleWeirC.PerformClick()))
        Assert.IsType(Of frmWeirRectangle)(Opened(Sub() menu.btnRectangleWeir.PerformClick()))
        Assert.IsType(Of frmWeirTriangle)(Opened(Sub() menu.btnTriangleWeir.PerformClick()))
        Assert.IsType(Of frmWeirTrapezoidal)(Opened(Sub() menu.btnTrapezoidalWeir.PerformClick()))
        Assert.IsType(Of frmParshallFlume)(Opened(Sub() menu.btnParshallFlume.PerformClick()))

        ' The pickers are modal: each is answered with one of its buttons while it is open.
        Dim picked = Function(menuButton As Button, pick As Func(Of Form, Button)) As Form
                         ' The answer is registered before the menu click, because the picker is
                         ' modal and must be answered while that click waits. pick receives the
                         ' open dialog and returns the button to press.
                         WhenModal(Sub(dialog) pick(dialog).PerformClick())
                         Return Opened(Sub() menuButton.PerformClick())
                     End Function
        ' v casts the picker to frmChannelSections so that each line below only names a section
        ' button. The same six buttons give velocity forms here and, through q, flow forms from
        ' btnChannelQ.
        Dim v = Function(p As Func(Of frmChannelSections, Button)) picked(menu.btnChannelV, Function(d) p(DirectCast(d, frmChannelSections)))
        Assert.IsType(Of frmChannelVVditch)(v(Function(d) d.btnVditch))
        Assert.IsType(Of frmChannelVTrapezoid)(v(Function(d) d.btnTrapezoid))
        Assert.IsType(Of frmChannelVRectangle)(v(Function(d) d.btnRectangle))
        Assert.IsType(Of frmChannelVCircle)(v(Function(d) d.btnHalfCircle))
        Assert.IsType(Of frmChannelVParabola)(v(Function(d) d.btnParabola))
        ' btnOther leads to the general frmChannelV rather than to a shaped section.
        Assert.IsType(Of frmChannelV)(v(Function(d) d.btnOther))
        Dim q = Function(p As Func(Of frmChannelSections, Button)) picked(menu.btnChannelQ, Function(d) p(DirectCast(d, frmChannelSections)))
        Assert.IsType(Of frmChannelQVditch)(q(Function(d) d.btnVditch))
        Assert.IsType(Of frmChannelQTrapezoid)(q(Function(d) d.btnTrapezoid))
        Assert.IsType(Of frmChannelQRectangle)(q(Function(d) d.btnRectangle))
        Assert.IsType(Of frmChannelQCircle)(q(Function(d) d.btnHalfCircle))
        Assert.IsType(Of frmChannelQParabola)(q(Function(d) d.btnParabola))
        Assert.IsType(Of frmChannelQ)(q(Function(d) d.btnOther))
        ' Flow depth goes through a different picker type, frmChannelSectionsd, and only five
        ' sections are checked for it.
        Dim dc = Function(p As Func(Of frmChannelSectionsd, Button)) picked(menu.btnFlowDepth, Function(d) p(DirectCast(d, frmChannelSectionsd)))
        Assert.IsType(Of frmChanneldVditch)(dc(Function(d) d.btnVditch))
        Assert.IsType(Of frmChanneldTrapezoid)(dc(Function(d) d.btnTrapezoid))
        Assert.IsType(Of frmChanneldRectangle)(dc(Function(d) d.btnRectangle))
        Assert.IsType(Of frmChanneldCircle)(dc(Function(d) d.btnHalfCircle))
        Assert.IsType(Of frmChanneldParabola)(dc(Function(d) d.btnParabola))
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsEveryFieldBack()
        Dim f As frmWeirTriangle = Shown(Of frmWeirTriangle)()
        f.txtbxTitle.Text = "Notch 1"
        f.cbxMetric.Checked = True
        f.txtbxH.Text = "0.5"
        f.txtbxAngle.Text = "60"
        f.txtbxC.Text = "0.6"
        f.btnCalculate.PerformClick()
        ' As SaveThenOpen, with Metric also unticked before Open (Clear leaves it as it is).
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' AnswerFileDialog is called before each menu click, so the dialog that click opens is
        ' answered with path.
        AnswerFileDialog(path)
        f.ToolStripMenuItem3.PerformClick()
        f.btnClear.PerformClick()
        ' Unticking Metric after Clear means the tick asserted below can only come from the saved
        ' file.
        f.cbxMetric.Checked = False
        AnswerFileDialog(path)
        f.ToolStripMenuItem1.PerformClick()
        ' The file is deleted before the asserts, so a failing assert does not leave it behind.
        IO.File.Delete(path)
        Assert.Equal({"Notch 1", "0.5", "60", "0.6", "0.145"}, {f.txtbxTitle.Text, f.txtbxH.Text, f.txtbxAngle.Text, f.txtbxC.Text, f.lblOutput.Text})
        Assert.True(f.cbxMetric.Checked)
        ' The reopened boxes calculate again.
        f.btnCalculate.PerformClick()
        ' Getting 0.145 again shows that the restored box texts, with Metric on, still parse to
        ' the same inputs.
        Assert.Equal("0.145", f.lblOutput.Text)
    End Sub
End Class
