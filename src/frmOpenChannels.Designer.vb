<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenChannels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenChannels))
        Me.btnRectangleWeirC = New System.Windows.Forms.Button
        Me.btnRectangleWeir = New System.Windows.Forms.Button
        Me.btnParshallFlume = New System.Windows.Forms.Button
        Me.btnTrapezoidalWeir = New System.Windows.Forms.Button
        Me.btnTriangleWeir = New System.Windows.Forms.Button
        Me.btnChannelFroudeOther = New System.Windows.Forms.Button
        Me.btnChannelFroudeR = New System.Windows.Forms.Button
        Me.btnChannelQ = New System.Windows.Forms.Button
        Me.btnChannelV = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnFlowDepth = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnRectangleWeirC
        '
        Me.btnRectangleWeirC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRectangleWeirC.Location = New System.Drawing.Point(12, 296)
        Me.btnRectangleWeirC.Name = "btnRectangleWeirC"
        Me.btnRectangleWeirC.Size = New System.Drawing.Size(203, 31)
        Me.btnRectangleWeirC.TabIndex = 54
        Me.btnRectangleWeirC.Text = "Rectangular Weir (Contracted)"
        Me.btnRectangleWeirC.UseVisualStyleBackColor = True
        '
        'btnRectangleWeir
        '
        Me.btnRectangleWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRectangleWeir.Location = New System.Drawing.Point(12, 251)
        Me.btnRectangleWeir.Name = "btnRectangleWeir"
        Me.btnRectangleWeir.Size = New System.Drawing.Size(203, 31)
        Me.btnRectangleWeir.TabIndex = 53
        Me.btnRectangleWeir.Text = "Rectangular Weir "
        Me.btnRectangleWeir.UseVisualStyleBackColor = True
        '
        'btnParshallFlume
        '
        Me.btnParshallFlume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParshallFlume.Location = New System.Drawing.Point(12, 431)
        Me.btnParshallFlume.Name = "btnParshallFlume"
        Me.btnParshallFlume.Size = New System.Drawing.Size(203, 31)
        Me.btnParshallFlume.TabIndex = 52
        Me.btnParshallFlume.Text = "Parshall Flume"
        Me.btnParshallFlume.UseVisualStyleBackColor = True
        '
        'btnTrapezoidalWeir
        '
        Me.btnTrapezoidalWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrapezoidalWeir.Location = New System.Drawing.Point(12, 386)
        Me.btnTrapezoidalWeir.Name = "btnTrapezoidalWeir"
        Me.btnTrapezoidalWeir.Size = New System.Drawing.Size(203, 31)
        Me.btnTrapezoidalWeir.TabIndex = 51
        Me.btnTrapezoidalWeir.Text = "Trapezoidal (Cipoletti) Weir"
        Me.btnTrapezoidalWeir.UseVisualStyleBackColor = True
        '
        'btnTriangleWeir
        '
        Me.btnTriangleWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTriangleWeir.Location = New System.Drawing.Point(12, 341)
        Me.btnTriangleWeir.Name = "btnTriangleWeir"
        Me.btnTriangleWeir.Size = New System.Drawing.Size(203, 31)
        Me.btnTriangleWeir.TabIndex = 50
        Me.btnTriangleWeir.Text = "Triangular Weir (V-notch)"
        Me.btnTriangleWeir.UseVisualStyleBackColor = True
        '
        'btnChannelFroudeOther
        '
        Me.btnChannelFroudeOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChannelFroudeOther.Location = New System.Drawing.Point(12, 206)
        Me.btnChannelFroudeOther.Name = "btnChannelFroudeOther"
        Me.btnChannelFroudeOther.Size = New System.Drawing.Size(203, 31)
        Me.btnChannelFroudeOther.TabIndex = 49
        Me.btnChannelFroudeOther.Text = "Froude No. - Other Sect."
        Me.btnChannelFroudeOther.UseVisualStyleBackColor = True
        '
        'btnChannelFroudeR
        '
        Me.btnChannelFroudeR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChannelFroudeR.Location = New System.Drawing.Point(12, 161)
        Me.btnChannelFroudeR.Name = "btnChannelFroudeR"
        Me.btnChannelFroudeR.Size = New System.Drawing.Size(203, 31)
        Me.btnChannelFroudeR.TabIndex = 48
        Me.btnChannelFroudeR.Text = "Froude No. - Rectangular Sect."
        Me.btnChannelFroudeR.UseVisualStyleBackColor = True
        '
        'btnChannelQ
        '
        Me.btnChannelQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChannelQ.Location = New System.Drawing.Point(12, 71)
        Me.btnChannelQ.Name = "btnChannelQ"
        Me.btnChannelQ.Size = New System.Drawing.Size(203, 31)
        Me.btnChannelQ.TabIndex = 47
        Me.btnChannelQ.Text = "Flow (Q)"
        Me.btnChannelQ.UseVisualStyleBackColor = True
        '
        'btnChannelV
        '
        Me.btnChannelV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChannelV.Location = New System.Drawing.Point(12, 26)
        Me.btnChannelV.Name = "btnChannelV"
        Me.btnChannelV.Size = New System.Drawing.Size(203, 31)
        Me.btnChannelV.TabIndex = 46
        Me.btnChannelV.Text = "Velocity (V)"
        Me.btnChannelV.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 429)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "Calculate the discharge or flow volume (Q) through a Parshall flume."
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 384)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "Calculate the discharge or flow volume (Q) through a trapezoidal (Cipoletti) weir" & _
            "."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 339)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Calculate the discharge or flow volume (Q) through a triangular (V-notch) weir."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 294)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "Calculate the discharge or flow volume (Q) through a contracted rectangular weir."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 249)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Calculate the discharge or flow volume (Q) through a rectangular weir."
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "Calculate the Froude number for any open channel."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Calculate the Froude number for an open channel with a rectangular cross section." & _
            ""
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "Calculate the flow volume (Q) of uniform flow in an open channel."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Calculate the velocity (V) of uniform flow in an open channel."
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(222, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Calculate the critical depth (dc) for a flow volume (Q) for an open channel cross" & _
            "-section shape."
        '
        'btnFlowDepth
        '
        Me.btnFlowDepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlowDepth.Location = New System.Drawing.Point(12, 116)
        Me.btnFlowDepth.Name = "btnFlowDepth"
        Me.btnFlowDepth.Size = New System.Drawing.Size(203, 31)
        Me.btnFlowDepth.TabIndex = 125
        Me.btnFlowDepth.Text = "Critical Depth (dc)"
        Me.btnFlowDepth.UseVisualStyleBackColor = True
        '
        'frmOpenChannels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 504)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnFlowDepth)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnRectangleWeirC)
        Me.Controls.Add(Me.btnRectangleWeir)
        Me.Controls.Add(Me.btnParshallFlume)
        Me.Controls.Add(Me.btnTrapezoidalWeir)
        Me.Controls.Add(Me.btnTriangleWeir)
        Me.Controls.Add(Me.btnChannelFroudeOther)
        Me.Controls.Add(Me.btnChannelFroudeR)
        Me.Controls.Add(Me.btnChannelQ)
        Me.Controls.Add(Me.btnChannelV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOpenChannels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Open Channel Design"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRectangleWeirC As System.Windows.Forms.Button
    Friend WithEvents btnRectangleWeir As System.Windows.Forms.Button
    Friend WithEvents btnParshallFlume As System.Windows.Forms.Button
    Friend WithEvents btnTrapezoidalWeir As System.Windows.Forms.Button
    Friend WithEvents btnTriangleWeir As System.Windows.Forms.Button
    Friend WithEvents btnChannelFroudeOther As System.Windows.Forms.Button
    Friend WithEvents btnChannelFroudeR As System.Windows.Forms.Button
    Friend WithEvents btnChannelQ As System.Windows.Forms.Button
    Friend WithEvents btnChannelV As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnFlowDepth As System.Windows.Forms.Button
End Class
