''' <summary>
''' Works as a launcher menu: each category button's Click handler creates a new converter window
''' and shows it modelessly, with this form as owner. The handlers share no state and need no call
''' order. The Handles clause, not the method name, decides which button opens which window.
''' </summary>
Public Class frmUnitConversion

    ''' <summary>
    ''' The numbered handler names do not match their buttons. Keep the Handles clauses intact when
    ''' renaming controls, or a button stops opening its window.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArea.Click
        ' A new instance is made on every click, so repeated clicks open several independent area
        ' windows instead of bringing back an existing one.
        Dim frmAreaConv As New frmArea
        ' Passing Me makes this menu the owner, so the converter stays above it, minimizes with it
        ' and closes when it closes. Show returns at once, so the menu stays usable.
        frmAreaConv.Show(Me)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.Click
        Dim frmVolumeConv As New frmVolume
        frmVolumeConv.Show(Me)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceleration.Click
        Dim frmAccelerationConv As New frmAcceleration
        frmAccelerationConv.Show(Me)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVelocity.Click
        Dim frmVelocityConv As New frmVelocity
        frmVelocityConv.Show(Me)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemp.Click
        Dim frmTemperatureConv As New frmTemperature
        frmTemperatureConv.Show(Me)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTorque.Click
        Dim frmTorqueConv As New frmTorque
        frmTorqueConv.Show(Me)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPower.Click
        Dim frmPowerConv As New frmPower
        frmPowerConv.Show(Me)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressure.Click
        Dim frmPressureConv As New frmPressure
        frmPressureConv.Show(Me)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMass.Click
        Dim frmMassConv As New frmMass
        frmMassConv.Show(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLength.Click
        Dim frmLengthConv As New frmLength
        frmLengthConv.Show(Me)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDensity.Click
        Dim frmDensityConv As New frmDensity
        frmDensityConv.Show(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForce.Click
        Dim frmForceConv As New frmForce
        frmForceConv.Show(Me)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnergy.Click
        Dim frmEnergyConv As New frmEnergy
        frmEnergyConv.Show(Me)
    End Sub

    ''' <summary>
    ''' The flow handler follows the same create-then-show pattern; only the form type differs.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlow.Click
        Dim frmFlowConv As New frmFlow
        frmFlowConv.Show(Me)
    End Sub

    Private Sub btnAngles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAngles.Click
        Dim frmAnglesConv As New frmAngles
        frmAnglesConv.Show(Me)
    End Sub

    ''' <summary>
    ''' A new category needs a button plus a handler of this same shape.
    ''' </summary>
    Private Sub btnLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLight.Click
        Dim frmLightConv As New frmLight
        frmLightConv.Show(Me)
    End Sub
End Class
