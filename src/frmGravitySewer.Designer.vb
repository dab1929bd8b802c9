<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGravitySewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGravitySewer))
        Me.btnMinorLosses = New System.Windows.Forms.Button
        Me.btnSlope = New System.Windows.Forms.Button
        Me.btnVolumeFlow = New System.Windows.Forms.Button
        Me.btnVelocity = New System.Windows.Forms.Button
        Me.btnStormDrains = New System.Windows.Forms.Button
        Me.btnConcLD = New System.Windows.Forms.Button
        Me.btnUniformLD = New System.Windows.Forms.Button
        Me.btnTrenchLDFlex = New System.Windows.Forms.Button
        Me.btnTrenchLDRigid = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnMinorLosses
        '
        Me.btnMinorLosses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinorLosses.Location = New System.Drawing.Point(11, 168)
        Me.btnMinorLosses.Name = "btnMinorLosses"
        Me.btnMinorLosses.Size = New System.Drawing.Size(203, 33)
        Me.btnMinorLosses.TabIndex = 38
        Me.btnMinorLosses.Text = "Minor Losses"
        Me.btnMinorLosses.UseVisualStyleBackColor = True
        '
        'btnSlope
        '
        Me.btnSlope.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlope.Location = New System.Drawing.Point(11, 120)
        Me.btnSlope.Name = "btnSlope"
        Me.btnSlope.Size = New System.Drawing.Size(203, 33)
        Me.btnSlope.TabIndex = 37
        Me.btnSlope.Text = "Slope (S)"
        Me.btnSlope.UseVisualStyleBackColor = True
        '
        'btnVolumeFlow
        '
        Me.btnVolumeFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolumeFlow.Location = New System.Drawing.Point(11, 72)
        Me.btnVolumeFlow.Name = "btnVolumeFlow"
        Me.btnVolumeFlow.Size = New System.Drawing.Size(203, 33)
        Me.btnVolumeFlow.TabIndex = 36
        Me.btnVolumeFlow.Text = "Flow (Q)"
        Me.btnVolumeFlow.UseVisualStyleBackColor = True
        '
        'btnVelocity
        '
        Me.btnVelocity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVelocity.Location = New System.Drawing.Point(11, 24)
        Me.btnVelocity.Name = "btnVelocity"
        Me.btnVelocity.Size = New System.Drawing.Size(203, 33)
        Me.btnVelocity.TabIndex = 35
        Me.btnVelocity.Text = "Velocity (V)"
        Me.btnVelocity.UseVisualStyleBackColor = True
        '
        'btnStormDrains
        '
        Me.btnStormDrains.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStormDrains.Location = New System.Drawing.Point(11, 216)
        Me.btnStormDrains.Name = "btnStormDrains"
        Me.btnStormDrains.Size = New System.Drawing.Size(203, 33)
        Me.btnStormDrains.TabIndex = 39
        Me.btnStormDrains.Text = "Storm Drain Inlets"
        Me.btnStormDrains.UseVisualStyleBackColor = True
        '
        'btnConcLD
        '
        Me.btnConcLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcLD.Location = New System.Drawing.Point(11, 408)
        Me.btnConcLD.Name = "btnConcLD"
        Me.btnConcLD.Size = New System.Drawing.Size(203, 33)
        Me.btnConcLD.TabIndex = 43
        Me.btnConcLD.Text = "Concentrated Loads - Pipe"
        Me.btnConcLD.UseVisualStyleBackColor = True
        '
        'btnUniformLD
        '
        Me.btnUniformLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUniformLD.Location = New System.Drawing.Point(11, 360)
        Me.btnUniformLD.Name = "btnUniformLD"
        Me.btnUniformLD.Size = New System.Drawing.Size(203, 33)
        Me.btnUniformLD.TabIndex = 42
        Me.btnUniformLD.Text = "Distributed Loads - Pipe"
        Me.btnUniformLD.UseVisualStyleBackColor = True
        '
        'btnTrenchLDFlex
        '
        Me.btnTrenchLDFlex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrenchLDFlex.Location = New System.Drawing.Point(11, 312)
        Me.btnTrenchLDFlex.Name = "btnTrenchLDFlex"
        Me.btnTrenchLDFlex.Size = New System.Drawing.Size(203, 33)
        Me.btnTrenchLDFlex.TabIndex = 41
        Me.btnTrenchLDFlex.Text = "Trench Fill Load - Flex Pipe"
        Me.btnTrenchLDFlex.UseVisualStyleBackColor = True
        '
        'btnTrenchLDRigid
        '
        Me.btnTrenchLDRigid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrenchLDRigid.Location = New System.Drawing.Point(11, 264)
        Me.btnTrenchLDRigid.Name = "btnTrenchLDRigid"
        Me.btnTrenchLDRigid.Size = New System.Drawing.Size(203, 33)
        Me.btnTrenchLDRigid.TabIndex = 40
        Me.btnTrenchLDRigid.Text = "Trench Fill Load - Rigid Pipe"
        Me.btnTrenchLDRigid.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 408)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Calculate the load on a pipe resulting from a point load at grade above the pipe." & _
            ""
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "Calculate the load on a pipe resulting from a distributed load at grade above the" & _
            " pipe."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Calculate the load on flexible pipe from the trench back fill over the pipe."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "Calculate the load on rigid pipe from the trench back fill over the pipe."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Design storm drain inlets.  Solve for curb inlets, grate inlets and slotted inlet" & _
            "s under a variety of flow conditions."
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Calculate the minor losses of a sewer line under gravity flow conditions and pres" & _
            "sure flow conditions.  Minor losses are used to check sewer system surcharge."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "Calculate the slope (S) of a pipe required for a flow volume in a pipe."
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Calculate the flow volume (Q) of gravity flow in a pipe."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "Calculate the velocity (V) of gravity flow in a pipe."
        '
        'frmGravitySewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 494)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnConcLD)
        Me.Controls.Add(Me.btnUniformLD)
        Me.Controls.Add(Me.btnTrenchLDFlex)
        Me.Controls.Add(Me.btnTrenchLDRigid)
        Me.Controls.Add(Me.btnStormDrains)
        Me.Controls.Add(Me.btnMinorLosses)
        Me.Controls.Add(Me.btnSlope)
        Me.Controls.Add(Me.btnVolumeFlow)
        Me.Controls.Add(Me.btnVelocity)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGravitySewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Gravity Sewer Design - (Sanitary Sewer & Storm Sewer)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMinorLosses As System.Windows.Forms.Button
    Friend WithEvents btnSlope As System.Windows.Forms.Button
    Friend WithEvents btnVolumeFlow As System.Windows.Forms.Button
    Friend WithEvents btnVelocity As System.Windows.Forms.Button
    Friend WithEvents btnStormDrains As System.Windows.Forms.Button
    Friend WithEvents btnConcLD As System.Windows.Forms.Button
    Friend WithEvents btnUniformLD As System.Windows.Forms.Button
    Friend WithEvents btnTrenchLDFlex As System.Windows.Forms.Button
    Friend WithEvents btnTrenchLDRigid As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
