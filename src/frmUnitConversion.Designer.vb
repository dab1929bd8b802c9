<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnitConversion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnitConversion))
        Me.btnArea = New System.Windows.Forms.Button
        Me.btnEnergy = New System.Windows.Forms.Button
        Me.btnForce = New System.Windows.Forms.Button
        Me.btnDensity = New System.Windows.Forms.Button
        Me.btnLength = New System.Windows.Forms.Button
        Me.btnMass = New System.Windows.Forms.Button
        Me.btnPressure = New System.Windows.Forms.Button
        Me.btnPower = New System.Windows.Forms.Button
        Me.btnTorque = New System.Windows.Forms.Button
        Me.btnTemp = New System.Windows.Forms.Button
        Me.btnVelocity = New System.Windows.Forms.Button
        Me.btnAcceleration = New System.Windows.Forms.Button
        Me.btnVolume = New System.Windows.Forms.Button
        Me.btnFlow = New System.Windows.Forms.Button
        Me.btnAngles = New System.Windows.Forms.Button
        Me.btnLight = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnArea
        '
        Me.btnArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArea.Location = New System.Drawing.Point(41, 107)
        Me.btnArea.Name = "btnArea"
        Me.btnArea.Size = New System.Drawing.Size(100, 30)
        Me.btnArea.TabIndex = 0
        Me.btnArea.Text = "Area"
        Me.btnArea.UseVisualStyleBackColor = True
        '
        'btnEnergy
        '
        Me.btnEnergy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnergy.Location = New System.Drawing.Point(41, 187)
        Me.btnEnergy.Name = "btnEnergy"
        Me.btnEnergy.Size = New System.Drawing.Size(100, 30)
        Me.btnEnergy.TabIndex = 1
        Me.btnEnergy.Text = "Energy"
        Me.btnEnergy.UseVisualStyleBackColor = True
        '
        'btnForce
        '
        Me.btnForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForce.Location = New System.Drawing.Point(167, 27)
        Me.btnForce.Name = "btnForce"
        Me.btnForce.Size = New System.Drawing.Size(100, 30)
        Me.btnForce.TabIndex = 2
        Me.btnForce.Text = "Force"
        Me.btnForce.UseVisualStyleBackColor = True
        '
        'btnDensity
        '
        Me.btnDensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDensity.Location = New System.Drawing.Point(41, 147)
        Me.btnDensity.Name = "btnDensity"
        Me.btnDensity.Size = New System.Drawing.Size(100, 30)
        Me.btnDensity.TabIndex = 3
        Me.btnDensity.Text = "Density"
        Me.btnDensity.UseVisualStyleBackColor = True
        '
        'btnLength
        '
        Me.btnLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLength.Location = New System.Drawing.Point(167, 107)
        Me.btnLength.Name = "btnLength"
        Me.btnLength.Size = New System.Drawing.Size(100, 30)
        Me.btnLength.TabIndex = 4
        Me.btnLength.Text = "Length"
        Me.btnLength.UseVisualStyleBackColor = True
        '
        'btnMass
        '
        Me.btnMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMass.Location = New System.Drawing.Point(167, 147)
        Me.btnMass.Name = "btnMass"
        Me.btnMass.Size = New System.Drawing.Size(100, 30)
        Me.btnMass.TabIndex = 5
        Me.btnMass.Text = "Mass"
        Me.btnMass.UseVisualStyleBackColor = True
        '
        'btnPressure
        '
        Me.btnPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressure.Location = New System.Drawing.Point(167, 227)
        Me.btnPressure.Name = "btnPressure"
        Me.btnPressure.Size = New System.Drawing.Size(100, 30)
        Me.btnPressure.TabIndex = 6
        Me.btnPressure.Text = "Pressure"
        Me.btnPressure.UseVisualStyleBackColor = True
        '
        'btnPower
        '
        Me.btnPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPower.Location = New System.Drawing.Point(167, 187)
        Me.btnPower.Name = "btnPower"
        Me.btnPower.Size = New System.Drawing.Size(100, 30)
        Me.btnPower.TabIndex = 7
        Me.btnPower.Text = "Power"
        Me.btnPower.UseVisualStyleBackColor = True
        '
        'btnTorque
        '
        Me.btnTorque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTorque.Location = New System.Drawing.Point(293, 67)
        Me.btnTorque.Name = "btnTorque"
        Me.btnTorque.Size = New System.Drawing.Size(100, 30)
        Me.btnTorque.TabIndex = 8
        Me.btnTorque.Text = "Torque"
        Me.btnTorque.UseVisualStyleBackColor = True
        '
        'btnTemp
        '
        Me.btnTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemp.Location = New System.Drawing.Point(293, 27)
        Me.btnTemp.Name = "btnTemp"
        Me.btnTemp.Size = New System.Drawing.Size(100, 30)
        Me.btnTemp.TabIndex = 9
        Me.btnTemp.Text = "Temperature"
        Me.btnTemp.UseVisualStyleBackColor = True
        '
        'btnVelocity
        '
        Me.btnVelocity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVelocity.Location = New System.Drawing.Point(293, 107)
        Me.btnVelocity.Name = "btnVelocity"
        Me.btnVelocity.Size = New System.Drawing.Size(100, 30)
        Me.btnVelocity.TabIndex = 10
        Me.btnVelocity.Text = "Velocity"
        Me.btnVelocity.UseVisualStyleBackColor = True
        '
        'btnAcceleration
        '
        Me.btnAcceleration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcceleration.Location = New System.Drawing.Point(41, 27)
        Me.btnAcceleration.Name = "btnAcceleration"
        Me.btnAcceleration.Size = New System.Drawing.Size(100, 30)
        Me.btnAcceleration.TabIndex = 11
        Me.btnAcceleration.Text = "Acceleration"
        Me.btnAcceleration.UseVisualStyleBackColor = True
        '
        'btnVolume
        '
        Me.btnVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolume.Location = New System.Drawing.Point(293, 147)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(100, 30)
        Me.btnVolume.TabIndex = 12
        Me.btnVolume.Text = "Volume"
        Me.btnVolume.UseVisualStyleBackColor = True
        '
        'btnFlow
        '
        Me.btnFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlow.Location = New System.Drawing.Point(41, 227)
        Me.btnFlow.Name = "btnFlow"
        Me.btnFlow.Size = New System.Drawing.Size(100, 30)
        Me.btnFlow.TabIndex = 13
        Me.btnFlow.Text = "Flow"
        Me.btnFlow.UseVisualStyleBackColor = True
        '
        'btnAngles
        '
        Me.btnAngles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAngles.Location = New System.Drawing.Point(41, 67)
        Me.btnAngles.Name = "btnAngles"
        Me.btnAngles.Size = New System.Drawing.Size(100, 30)
        Me.btnAngles.TabIndex = 14
        Me.btnAngles.Text = "Angles"
        Me.btnAngles.UseVisualStyleBackColor = True
        '
        'btnLight
        '
        Me.btnLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLight.Location = New System.Drawing.Point(167, 67)
        Me.btnLight.Name = "btnLight"
        Me.btnLight.Size = New System.Drawing.Size(100, 30)
        Me.btnLight.TabIndex = 15
        Me.btnLight.Text = "Light"
        Me.btnLight.UseVisualStyleBackColor = True
        '
        'frmUnitConversion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 294)
        Me.Controls.Add(Me.btnLight)
        Me.Controls.Add(Me.btnAngles)
        Me.Controls.Add(Me.btnFlow)
        Me.Controls.Add(Me.btnVolume)
        Me.Controls.Add(Me.btnAcceleration)
        Me.Controls.Add(Me.btnVelocity)
        Me.Controls.Add(Me.btnTemp)
        Me.Controls.Add(Me.btnTorque)
        Me.Controls.Add(Me.btnPower)
        Me.Controls.Add(Me.btnPressure)
        Me.Controls.Add(Me.btnMass)
        Me.Controls.Add(Me.btnLength)
        Me.Controls.Add(Me.btnDensity)
        Me.Controls.Add(Me.btnForce)
        Me.Controls.Add(Me.btnEnergy)
        Me.Controls.Add(Me.btnArea)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUnitConversion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Unit Conversion"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnArea As System.Windows.Forms.Button
    Friend WithEvents btnEnergy As System.Windows.Forms.Button
    Friend WithEvents btnForce As System.Windows.Forms.Button
    Friend WithEvents btnDensity As System.Windows.Forms.Button
    Friend WithEvents btnLength As System.Windows.Forms.Button
    Friend WithEvents btnMass As System.Windows.Forms.Button
    Friend WithEvents btnPressure As System.Windows.Forms.Button
    Friend WithEvents btnPower As System.Windows.Forms.Button
    Friend WithEvents btnTorque As System.Windows.Forms.Button
    Friend WithEvents btnTemp As System.Windows.Forms.Button
    Friend WithEvents btnVelocity As System.Windows.Forms.Button
    Friend WithEvents btnAcceleration As System.Windows.Forms.Button
    Friend WithEvents btnVolume As System.Windows.Forms.Button
    Friend WithEvents btnFlow As System.Windows.Forms.Button
    Friend WithEvents btnAngles As System.Windows.Forms.Button
    Friend WithEvents btnLight As System.Windows.Forms.Button
End Class
