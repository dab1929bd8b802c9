<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStormWtr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStormWtr))
        Me.btnTCOFlFAA = New System.Windows.Forms.Button()
        Me.btnTCOFlIzzard = New System.Windows.Forms.Button()
        Me.btnTCChannelFlow = New System.Windows.Forms.Button()
        Me.btnRatMethod = New System.Windows.Forms.Button()
        Me.btnModRatMeth = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRainI = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnTCOFlFAA
        '
        Me.btnTCOFlFAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTCOFlFAA.Location = New System.Drawing.Point(12, 116)
        Me.btnTCOFlFAA.Name = "btnTCOFlFAA"
        Me.btnTCOFlFAA.Size = New System.Drawing.Size(203, 33)
        Me.btnTCOFlFAA.TabIndex = 61
        Me.btnTCOFlFAA.Text = "Tc - Overland Flow - (FAA)"
        Me.btnTCOFlFAA.UseVisualStyleBackColor = True
        '
        'btnTCOFlIzzard
        '
        Me.btnTCOFlIzzard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTCOFlIzzard.Location = New System.Drawing.Point(12, 68)
        Me.btnTCOFlIzzard.Name = "btnTCOFlIzzard"
        Me.btnTCOFlIzzard.Size = New System.Drawing.Size(203, 33)
        Me.btnTCOFlIzzard.TabIndex = 60
        Me.btnTCOFlIzzard.Text = "Tc - Overland Flow - (Izzard)"
        Me.btnTCOFlIzzard.UseVisualStyleBackColor = True
        '
        'btnTCChannelFlow
        '
        Me.btnTCChannelFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTCChannelFlow.Location = New System.Drawing.Point(12, 20)
        Me.btnTCChannelFlow.Name = "btnTCChannelFlow"
        Me.btnTCChannelFlow.Size = New System.Drawing.Size(203, 33)
        Me.btnTCChannelFlow.TabIndex = 59
        Me.btnTCChannelFlow.Text = "Tc - Channel Flow"
        Me.btnTCChannelFlow.UseVisualStyleBackColor = True
        '
        'btnRatMethod
        '
        Me.btnRatMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRatMethod.Location = New System.Drawing.Point(12, 212)
        Me.btnRatMethod.Name = "btnRatMethod"
        Me.btnRatMethod.Size = New System.Drawing.Size(203, 33)
        Me.btnRatMethod.TabIndex = 57
        Me.btnRatMethod.Text = "Rational Method"
        Me.btnRatMethod.UseVisualStyleBackColor = True
        '
        'btnModRatMeth
        '
        Me.btnModRatMeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModRatMeth.Location = New System.Drawing.Point(12, 260)
        Me.btnModRatMeth.Name = "btnModRatMeth"
        Me.btnModRatMeth.Size = New System.Drawing.Size(203, 33)
        Me.btnModRatMeth.TabIndex = 63
        Me.btnModRatMeth.Text = "Modified Rational Method"
        Me.btnModRatMeth.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 260)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 33)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "Calculate the stormwater runoff discharge (Q) of an area using the Modified Ratio" & _
            "nal Method."
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "Calculate the stormwater runoff discharge (Q) of an area by the Rational Method."
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "Calculate the time of concentration (Tc) for overland flow across an area by the " & _
            "Federal Aviation Administration (FAA) formula."
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "Calculate the time of concentration (Tc) for overland flow across small areas wit" & _
            "hout defined channels using the Izzard formula."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "Calculate the time of concentration (Tc) for stormwater runoff in channelized flo" & _
            "w."
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(222, 164)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(410, 33)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Calculate the rainfall intensity (I) for different storm frequencies using the S" & _
            "teel Formula."
        '
        'btnRainI
        '
        Me.btnRainI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRainI.Location = New System.Drawing.Point(12, 164)
        Me.btnRainI.Name = "btnRainI"
        Me.btnRainI.Size = New System.Drawing.Size(203, 33)
        Me.btnRainI.TabIndex = 149
        Me.btnRainI.Text = "Rainfall Intensity"
        Me.btnRainI.UseVisualStyleBackColor = True
        '
        'frmStormWtr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 314)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRainI)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnModRatMeth)
        Me.Controls.Add(Me.btnTCOFlFAA)
        Me.Controls.Add(Me.btnTCOFlIzzard)
        Me.Controls.Add(Me.btnTCChannelFlow)
        Me.Controls.Add(Me.btnRatMethod)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStormWtr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Stormwater Runoff Design (Hydrology)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTCOFlFAA As System.Windows.Forms.Button
    Friend WithEvents btnTCOFlIzzard As System.Windows.Forms.Button
    Friend WithEvents btnTCChannelFlow As System.Windows.Forms.Button
    Friend WithEvents btnRatMethod As System.Windows.Forms.Button
    Friend WithEvents btnModRatMeth As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRainI As System.Windows.Forms.Button
End Class
