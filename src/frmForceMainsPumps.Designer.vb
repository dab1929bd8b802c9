<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmForceMainsPumps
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmForceMainsPumps))
        Me.btnPumpDesign = New System.Windows.Forms.Button()
        Me.btnHeadLoss = New System.Windows.Forms.Button()
        Me.btnThrustBlocksBranch = New System.Windows.Forms.Button()
        Me.btnThrustBlocksBends = New System.Windows.Forms.Button()
        Me.btnRestrainedJointL = New System.Windows.Forms.Button()
        Me.btnPipeFrictResist = New System.Windows.Forms.Button()
        Me.btnFrictionLoss = New System.Windows.Forms.Button()
        Me.btnMinorLosses = New System.Windows.Forms.Button()
        Me.btnConvertHead = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnPumpDesign
        '
        Me.btnPumpDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPumpDesign.Location = New System.Drawing.Point(12, 175)
        Me.btnPumpDesign.Name = "btnPumpDesign"
        Me.btnPumpDesign.Size = New System.Drawing.Size(203, 33)
        Me.btnPumpDesign.TabIndex = 31
        Me.btnPumpDesign.Text = "Pump Design Variables"
        Me.btnPumpDesign.UseVisualStyleBackColor = True
        '
        'btnHeadLoss
        '
        Me.btnHeadLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHeadLoss.Location = New System.Drawing.Point(12, 124)
        Me.btnHeadLoss.Name = "btnHeadLoss"
        Me.btnHeadLoss.Size = New System.Drawing.Size(203, 33)
        Me.btnHeadLoss.TabIndex = 29
        Me.btnHeadLoss.Text = "Transmission Line Design"
        Me.btnHeadLoss.UseVisualStyleBackColor = True
        '
        'btnThrustBlocksBranch
        '
        Me.btnThrustBlocksBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnThrustBlocksBranch.Location = New System.Drawing.Point(12, 328)
        Me.btnThrustBlocksBranch.Name = "btnThrustBlocksBranch"
        Me.btnThrustBlocksBranch.Size = New System.Drawing.Size(203, 33)
        Me.btnThrustBlocksBranch.TabIndex = 33
        Me.btnThrustBlocksBranch.Text = "Thrust Blocks - Branch"
        Me.btnThrustBlocksBranch.UseVisualStyleBackColor = True
        '
        'btnThrustBlocksBends
        '
        Me.btnThrustBlocksBends.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnThrustBlocksBends.Location = New System.Drawing.Point(12, 277)
        Me.btnThrustBlocksBends.Name = "btnThrustBlocksBends"
        Me.btnThrustBlocksBends.Size = New System.Drawing.Size(203, 33)
        Me.btnThrustBlocksBends.TabIndex = 32
        Me.btnThrustBlocksBends.Text = "Thrust Blocks - Bends"
        Me.btnThrustBlocksBends.UseVisualStyleBackColor = True
        '
        'btnRestrainedJointL
        '
        Me.btnRestrainedJointL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestrainedJointL.Location = New System.Drawing.Point(12, 430)
        Me.btnRestrainedJointL.Name = "btnRestrainedJointL"
        Me.btnRestrainedJointL.Size = New System.Drawing.Size(203, 33)
        Me.btnRestrainedJointL.TabIndex = 35
        Me.btnRestrainedJointL.Text = "Restrained Joint - Length"
        Me.btnRestrainedJointL.UseVisualStyleBackColor = True
        '
        'btnPipeFrictResist
        '
        Me.btnPipeFrictResist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPipeFrictResist.Location = New System.Drawing.Point(12, 379)
        Me.btnPipeFrictResist.Name = "btnPipeFrictResist"
        Me.btnPipeFrictResist.Size = New System.Drawing.Size(203, 33)
        Me.btnPipeFrictResist.TabIndex = 34
        Me.btnPipeFrictResist.Text = "Frictional Resist/Soil Pressure"
        Me.btnPipeFrictResist.UseVisualStyleBackColor = True
        '
        'btnFrictionLoss
        '
        Me.btnFrictionLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFrictionLoss.Location = New System.Drawing.Point(12, 22)
        Me.btnFrictionLoss.Name = "btnFrictionLoss"
        Me.btnFrictionLoss.Size = New System.Drawing.Size(203, 33)
        Me.btnFrictionLoss.TabIndex = 36
        Me.btnFrictionLoss.Text = "Friction Head Loss"
        Me.btnFrictionLoss.UseVisualStyleBackColor = True
        '
        'btnMinorLosses
        '
        Me.btnMinorLosses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinorLosses.Location = New System.Drawing.Point(12, 73)
        Me.btnMinorLosses.Name = "btnMinorLosses"
        Me.btnMinorLosses.Size = New System.Drawing.Size(203, 33)
        Me.btnMinorLosses.TabIndex = 37
        Me.btnMinorLosses.Text = "Minor Loss Equivalent Length"
        Me.btnMinorLosses.UseVisualStyleBackColor = True
        '
        'btnConvertHead
        '
        Me.btnConvertHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvertHead.Location = New System.Drawing.Point(12, 226)
        Me.btnConvertHead.Name = "btnConvertHead"
        Me.btnConvertHead.Size = New System.Drawing.Size(203, 33)
        Me.btnConvertHead.TabIndex = 38
        Me.btnConvertHead.Text = "Convert Units of Head"
        Me.btnConvertHead.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(221, 430)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "Calculate the restrained joint length requirements for a tranmission line."
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(221, 379)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "Calculate frictional resistance and soil pressure on a tranmission line.  Both va" & _
            "riables are required to design restrained joints for a transmission line."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(221, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "Calculate the required area of a concrete thrust block for a tee on a transmissio" & _
            "n line."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(221, 277)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "Calculate the required area for a concrete thrust block on a bend in a tranmissio" & _
            "n line."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(221, 226)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Convert head (H) expressed in ft or m  to psi or kPa or convert from psi or kPa t" & _
            "o ft or m.  English units to English units or Metric units to Metric units conve" & _
            "rsion."
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(221, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Calculate the horspower requirements of the pump and motor from the total dynamic " & _
            "head requirements of the tranmission line."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(221, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Calculate the total dynamic head (TDH) requirements for a transmission line.  Thi" & _
            "s form includes calculating the friction head and minor losses."
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(221, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Calculate the minor losses in a pipeline (head losses from valves, fittings, etc." & _
            ") in a pipe under pressure flow."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(221, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Calculate the friction head loss (velocity head) for a pipe under pressure flow."
        '
        'frmForceMainsPumps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(644, 504)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnConvertHead)
        Me.Controls.Add(Me.btnMinorLosses)
        Me.Controls.Add(Me.btnFrictionLoss)
        Me.Controls.Add(Me.btnRestrainedJointL)
        Me.Controls.Add(Me.btnPipeFrictResist)
        Me.Controls.Add(Me.btnThrustBlocksBranch)
        Me.Controls.Add(Me.btnThrustBlocksBends)
        Me.Controls.Add(Me.btnPumpDesign)
        Me.Controls.Add(Me.btnHeadLoss)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmForceMainsPumps"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Transmission Lines and Pumps"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPumpDesign As System.Windows.Forms.Button
    Friend WithEvents btnHeadLoss As System.Windows.Forms.Button
    Friend WithEvents btnThrustBlocksBranch As System.Windows.Forms.Button
    Friend WithEvents btnThrustBlocksBends As System.Windows.Forms.Button
    Friend WithEvents btnRestrainedJointL As System.Windows.Forms.Button
    Friend WithEvents btnPipeFrictResist As System.Windows.Forms.Button
    Friend WithEvents btnFrictionLoss As System.Windows.Forms.Button
    Friend WithEvents btnMinorLosses As System.Windows.Forms.Button
    Friend WithEvents btnConvertHead As System.Windows.Forms.Button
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
