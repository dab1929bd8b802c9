<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCulverts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCulverts))
        Me.btnCulvertVout = New System.Windows.Forms.Button()
        Me.btnCulvertUnsubIC = New System.Windows.Forms.Button()
        Me.btnCulvertSubmIC = New System.Windows.Forms.Button()
        Me.btnCulvertSelOth = New System.Windows.Forms.Button()
        Me.btnCulvertSelRnd = New System.Windows.Forms.Button()
        Me.btnCulvertSelBox = New System.Windows.Forms.Button()
        Me.btnHWdepthOC = New System.Windows.Forms.Button()
        Me.btnAnyHeadOC = New System.Windows.Forms.Button()
        Me.btnBoxHeadOC = New System.Windows.Forms.Button()
        Me.btnArchHeadOC = New System.Windows.Forms.Button()
        Me.btnRoundHeadOC = New System.Windows.Forms.Button()
        Me.btnOvalHeadOC = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCulvertVout
        '
        Me.btnCulvertVout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertVout.Location = New System.Drawing.Point(12, 468)
        Me.btnCulvertVout.Name = "btnCulvertVout"
        Me.btnCulvertVout.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertVout.TabIndex = 58
        Me.btnCulvertVout.Text = "Culvert Outlet Velocity"
        Me.btnCulvertVout.UseVisualStyleBackColor = True
        '
        'btnCulvertUnsubIC
        '
        Me.btnCulvertUnsubIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertUnsubIC.Location = New System.Drawing.Point(12, 188)
        Me.btnCulvertUnsubIC.Name = "btnCulvertUnsubIC"
        Me.btnCulvertUnsubIC.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertUnsubIC.TabIndex = 57
        Me.btnCulvertUnsubIC.Text = "HW - Unsubmerged Inlet - IC"
        Me.btnCulvertUnsubIC.UseVisualStyleBackColor = True
        '
        'btnCulvertSubmIC
        '
        Me.btnCulvertSubmIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertSubmIC.Location = New System.Drawing.Point(12, 148)
        Me.btnCulvertSubmIC.Name = "btnCulvertSubmIC"
        Me.btnCulvertSubmIC.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertSubmIC.TabIndex = 56
        Me.btnCulvertSubmIC.Text = "HW - Submerged Inlet - IC"
        Me.btnCulvertSubmIC.UseVisualStyleBackColor = True
        '
        'btnCulvertSelOth
        '
        Me.btnCulvertSelOth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertSelOth.Location = New System.Drawing.Point(12, 108)
        Me.btnCulvertSelOth.Name = "btnCulvertSelOth"
        Me.btnCulvertSelOth.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertSelOth.TabIndex = 55
        Me.btnCulvertSelOth.Text = "Culvert Selection - Other"
        Me.btnCulvertSelOth.UseVisualStyleBackColor = True
        '
        'btnCulvertSelRnd
        '
        Me.btnCulvertSelRnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertSelRnd.Location = New System.Drawing.Point(12, 68)
        Me.btnCulvertSelRnd.Name = "btnCulvertSelRnd"
        Me.btnCulvertSelRnd.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertSelRnd.TabIndex = 54
        Me.btnCulvertSelRnd.Text = "Culvert Selection - Round"
        Me.btnCulvertSelRnd.UseVisualStyleBackColor = True
        '
        'btnCulvertSelBox
        '
        Me.btnCulvertSelBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulvertSelBox.Location = New System.Drawing.Point(12, 28)
        Me.btnCulvertSelBox.Name = "btnCulvertSelBox"
        Me.btnCulvertSelBox.Size = New System.Drawing.Size(203, 33)
        Me.btnCulvertSelBox.TabIndex = 53
        Me.btnCulvertSelBox.Text = "Culvert Selection - Box"
        Me.btnCulvertSelBox.UseVisualStyleBackColor = True
        '
        'btnHWdepthOC
        '
        Me.btnHWdepthOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHWdepthOC.Location = New System.Drawing.Point(12, 428)
        Me.btnHWdepthOC.Name = "btnHWdepthOC"
        Me.btnHWdepthOC.Size = New System.Drawing.Size(203, 33)
        Me.btnHWdepthOC.TabIndex = 63
        Me.btnHWdepthOC.Text = "HW Depth - Outlet Control"
        Me.btnHWdepthOC.UseVisualStyleBackColor = True
        '
        'btnAnyHeadOC
        '
        Me.btnAnyHeadOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnyHeadOC.Location = New System.Drawing.Point(12, 348)
        Me.btnAnyHeadOC.Name = "btnAnyHeadOC"
        Me.btnAnyHeadOC.Size = New System.Drawing.Size(203, 33)
        Me.btnAnyHeadOC.TabIndex = 62
        Me.btnAnyHeadOC.Text = "Any Shape - Head - OC"
        Me.btnAnyHeadOC.UseVisualStyleBackColor = True
        '
        'btnBoxHeadOC
        '
        Me.btnBoxHeadOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoxHeadOC.Location = New System.Drawing.Point(12, 308)
        Me.btnBoxHeadOC.Name = "btnBoxHeadOC"
        Me.btnBoxHeadOC.Size = New System.Drawing.Size(203, 33)
        Me.btnBoxHeadOC.TabIndex = 61
        Me.btnBoxHeadOC.Text = "Square Box - Head - OC"
        Me.btnBoxHeadOC.UseVisualStyleBackColor = True
        '
        'btnArchHeadOC
        '
        Me.btnArchHeadOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchHeadOC.Location = New System.Drawing.Point(12, 268)
        Me.btnArchHeadOC.Name = "btnArchHeadOC"
        Me.btnArchHeadOC.Size = New System.Drawing.Size(203, 33)
        Me.btnArchHeadOC.TabIndex = 60
        Me.btnArchHeadOC.Text = "Arch Pipe - Head - OC"
        Me.btnArchHeadOC.UseVisualStyleBackColor = True
        '
        'btnRoundHeadOC
        '
        Me.btnRoundHeadOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRoundHeadOC.Location = New System.Drawing.Point(12, 228)
        Me.btnRoundHeadOC.Name = "btnRoundHeadOC"
        Me.btnRoundHeadOC.Size = New System.Drawing.Size(203, 33)
        Me.btnRoundHeadOC.TabIndex = 59
        Me.btnRoundHeadOC.Text = "Round Culvert - Head - OC"
        Me.btnRoundHeadOC.UseVisualStyleBackColor = True
        '
        'btnOvalHeadOC
        '
        Me.btnOvalHeadOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOvalHeadOC.Location = New System.Drawing.Point(12, 388)
        Me.btnOvalHeadOC.Name = "btnOvalHeadOC"
        Me.btnOvalHeadOC.Size = New System.Drawing.Size(203, 33)
        Me.btnOvalHeadOC.TabIndex = 64
        Me.btnOvalHeadOC.Text = "Oval Pipe - Head - OC"
        Me.btnOvalHeadOC.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 388)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 33)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "Calculate the head (H) for an oval pipe culvert under outlet control (OC)."
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 428)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Calculate the headwater (HW) depth of a culvert under outlet control (OC).  Requir" & _
            "es that the head (H) be calculated first by one of the above calculations."
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 348)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "Calculate the head (H) for a culvert with any cross-sectional shape under outlet " & _
            "control (OC)."
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 308)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 93
        Me.Label10.Text = "Calculate the head (H) for a square box culvert under outlet control (OC)."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 268)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "Calculate the head (H) for an arch pipe culvert under outlet control (OC)."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Calculate the head (H) for a round culvert under outlet control (OC). "
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(222, 468)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Calculate outlet velocity (V) for a culvert."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Calculate the headwater (HW) depth for a culvert under inlet control (IC) with an" & _
            " unsubmerged inlet."
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 88
        Me.Label5.Text = "Calculate the headwater (HW) depth for a culvert under inlet control (IC) with a " & _
            "submerged inlet."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Calculate the initial trial culvert size for any shape box culvert, including cul" & _
            "vert shapes other than box and round."
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Calculate the initial trial culvert size for the design of a round shaped culvert" & _
            "."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Calculate the initial trial culvert size for the design of a box culvert."
        '
        'frmCulverts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 544)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnHWdepthOC)
        Me.Controls.Add(Me.btnOvalHeadOC)
        Me.Controls.Add(Me.btnAnyHeadOC)
        Me.Controls.Add(Me.btnBoxHeadOC)
        Me.Controls.Add(Me.btnArchHeadOC)
        Me.Controls.Add(Me.btnRoundHeadOC)
        Me.Controls.Add(Me.btnCulvertVout)
        Me.Controls.Add(Me.btnCulvertUnsubIC)
        Me.Controls.Add(Me.btnCulvertSubmIC)
        Me.Controls.Add(Me.btnCulvertSelOth)
        Me.Controls.Add(Me.btnCulvertSelRnd)
        Me.Controls.Add(Me.btnCulvertSelBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCulverts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Culvert Design"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCulvertVout As System.Windows.Forms.Button
    Friend WithEvents btnCulvertUnsubIC As System.Windows.Forms.Button
    Friend WithEvents btnCulvertSubmIC As System.Windows.Forms.Button
    Friend WithEvents btnCulvertSelOth As System.Windows.Forms.Button
    Friend WithEvents btnCulvertSelRnd As System.Windows.Forms.Button
    Friend WithEvents btnCulvertSelBox As System.Windows.Forms.Button
    Friend WithEvents btnHWdepthOC As System.Windows.Forms.Button
    Friend WithEvents btnAnyHeadOC As System.Windows.Forms.Button
    Friend WithEvents btnBoxHeadOC As System.Windows.Forms.Button
    Friend WithEvents btnArchHeadOC As System.Windows.Forms.Button
    Friend WithEvents btnRoundHeadOC As System.Windows.Forms.Button
    Friend WithEvents btnOvalHeadOC As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
