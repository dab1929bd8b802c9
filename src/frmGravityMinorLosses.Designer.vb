<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGravityMinorLosses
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGravityMinorLosses))
        Me.btnPFExpansion = New System.Windows.Forms.Button()
        Me.btnPFContraction = New System.Windows.Forms.Button()
        Me.btnFFExpansion = New System.Windows.Forms.Button()
        Me.btnFFContraction = New System.Windows.Forms.Button()
        Me.btnBends = New System.Windows.Forms.Button()
        Me.btnJunction = New System.Windows.Forms.Button()
        Me.btnTerminal = New System.Windows.Forms.Button()
        Me.btnStraight = New System.Windows.Forms.Button()
        Me.btnBendNS = New System.Windows.Forms.Button()
        Me.btnBendCurved = New System.Windows.Forms.Button()
        Me.btnBendsrDtwo = New System.Windows.Forms.Button()
        Me.btnBendsrDsix = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnPFExpansion
        '
        Me.btnPFExpansion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPFExpansion.Location = New System.Drawing.Point(12, 59)
        Me.btnPFExpansion.Name = "btnPFExpansion"
        Me.btnPFExpansion.Size = New System.Drawing.Size(203, 33)
        Me.btnPFExpansion.TabIndex = 36
        Me.btnPFExpansion.Text = "Expansion - Partial Flow"
        Me.btnPFExpansion.UseVisualStyleBackColor = True
        '
        'btnPFContraction
        '
        Me.btnPFContraction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPFContraction.Location = New System.Drawing.Point(12, 22)
        Me.btnPFContraction.Name = "btnPFContraction"
        Me.btnPFContraction.Size = New System.Drawing.Size(203, 33)
        Me.btnPFContraction.TabIndex = 35
        Me.btnPFContraction.Text = "Contraction - Partial Flow"
        Me.btnPFContraction.UseVisualStyleBackColor = True
        '
        'btnFFExpansion
        '
        Me.btnFFExpansion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFFExpansion.Location = New System.Drawing.Point(12, 133)
        Me.btnFFExpansion.Name = "btnFFExpansion"
        Me.btnFFExpansion.Size = New System.Drawing.Size(203, 33)
        Me.btnFFExpansion.TabIndex = 40
        Me.btnFFExpansion.Text = "Expansion - Full Flow"
        Me.btnFFExpansion.UseVisualStyleBackColor = True
        '
        'btnFFContraction
        '
        Me.btnFFContraction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFFContraction.Location = New System.Drawing.Point(12, 96)
        Me.btnFFContraction.Name = "btnFFContraction"
        Me.btnFFContraction.Size = New System.Drawing.Size(203, 33)
        Me.btnFFContraction.TabIndex = 39
        Me.btnFFContraction.Text = "Contraction - Full Flow"
        Me.btnFFContraction.UseVisualStyleBackColor = True
        '
        'btnBends
        '
        Me.btnBends.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBends.Location = New System.Drawing.Point(12, 170)
        Me.btnBends.Name = "btnBends"
        Me.btnBends.Size = New System.Drawing.Size(203, 33)
        Me.btnBends.TabIndex = 41
        Me.btnBends.Text = "Bend - Deflection < 40 deg."
        Me.btnBends.UseVisualStyleBackColor = True
        '
        'btnJunction
        '
        Me.btnJunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJunction.Location = New System.Drawing.Point(12, 355)
        Me.btnJunction.Name = "btnJunction"
        Me.btnJunction.Size = New System.Drawing.Size(203, 33)
        Me.btnJunction.TabIndex = 45
        Me.btnJunction.Text = "MH - Junction"
        Me.btnJunction.UseVisualStyleBackColor = True
        '
        'btnTerminal
        '
        Me.btnTerminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTerminal.Location = New System.Drawing.Point(12, 318)
        Me.btnTerminal.Name = "btnTerminal"
        Me.btnTerminal.Size = New System.Drawing.Size(203, 33)
        Me.btnTerminal.TabIndex = 44
        Me.btnTerminal.Text = "MH - Terminal"
        Me.btnTerminal.UseVisualStyleBackColor = True
        '
        'btnStraight
        '
        Me.btnStraight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStraight.Location = New System.Drawing.Point(12, 281)
        Me.btnStraight.Name = "btnStraight"
        Me.btnStraight.Size = New System.Drawing.Size(203, 33)
        Me.btnStraight.TabIndex = 43
        Me.btnStraight.Text = "MH - Straight Thru"
        Me.btnStraight.UseVisualStyleBackColor = True
        '
        'btnBendNS
        '
        Me.btnBendNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBendNS.Location = New System.Drawing.Point(12, 392)
        Me.btnBendNS.Name = "btnBendNS"
        Me.btnBendNS.Size = New System.Drawing.Size(203, 33)
        Me.btnBendNS.TabIndex = 46
        Me.btnBendNS.Text = "Bend  MH - No Shaping"
        Me.btnBendNS.UseVisualStyleBackColor = True
        '
        'btnBendCurved
        '
        Me.btnBendCurved.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBendCurved.Location = New System.Drawing.Point(12, 429)
        Me.btnBendCurved.Name = "btnBendCurved"
        Me.btnBendCurved.Size = New System.Drawing.Size(203, 33)
        Me.btnBendCurved.TabIndex = 47
        Me.btnBendCurved.Text = "Bend MH - Curved/Deflector"
        Me.btnBendCurved.UseVisualStyleBackColor = True
        '
        'btnBendsrDtwo
        '
        Me.btnBendsrDtwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBendsrDtwo.Location = New System.Drawing.Point(12, 207)
        Me.btnBendsrDtwo.Name = "btnBendsrDtwo"
        Me.btnBendsrDtwo.Size = New System.Drawing.Size(203, 33)
        Me.btnBendsrDtwo.TabIndex = 49
        Me.btnBendsrDtwo.Text = "Bend - Defl. > 40 deg., r/D=2"
        Me.btnBendsrDtwo.UseVisualStyleBackColor = True
        '
        'btnBendsrDsix
        '
        Me.btnBendsrDsix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBendsrDsix.Location = New System.Drawing.Point(12, 244)
        Me.btnBendsrDsix.Name = "btnBendsrDsix"
        Me.btnBendsrDsix.Size = New System.Drawing.Size(203, 33)
        Me.btnBendsrDsix.TabIndex = 50
        Me.btnBendsrDsix.Text = "Bend - Defl. > 40 deg., r/D>6"
        Me.btnBendsrDsix.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(221, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Calculate the head loss for a contraction in a gravity flow sewer pipe under part" & _
            "ial flow."
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(221, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "Calculate the head loss for an expansion in a gravity flow sewer pipe under parti" & _
            "al flow."
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(221, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "Calculate the head loss for a contraction in a gravity sewer pipe under full flow" & _
            "/pressure flow conditions."
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(221, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "Calculate the head loss for an expansion in a gravity sewer pipe under full flow/" & _
            "pressure flow conditions."
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(221, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "Calculate the head loss for a bend, with a deflection angle less than 40 degrees," & _
            " in a gravity sewer pipe under full flow/pressure flow conditions."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(221, 207)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Calculate the head loss for a bend, with a deflection angle greater than 40 degre" & _
            "es (bend radius/pipe diameter = 2), in a sewer pipe under full/pressure flow con" & _
            "ditions."
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(221, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "Calculate the head loss for a bend, with a deflection angle greater than 40 degre" & _
            "es (bend radius/pipe diameter > 6), in a sewer pipe under full/pressure flow con" & _
            "ditions."
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(221, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(410, 33)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Calculate the head loss for a straight thru transition in a manhole for a gravity" & _
            " sewer pipe under full/pressure flow conditions."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(221, 318)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Calculate the head loss for a terminal manhole for a gravity sewer pipe under ful" & _
            "l/pressure flow conditions."
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(221, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "Calculate the head loss for a junction in a manhole for a gravity sewer pipe unde" & _
            "r full/pressure flow conditions."
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(221, 392)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 116
        Me.Label11.Text = "Calculate the head loss for a bend transition in a manhole for a gravity sewer pi" & _
            "pe under full/pressure flow conditions."
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(221, 429)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 117
        Me.Label12.Text = "Calculate the head loss for a curved or deflector bend transition in a manhole fo" & _
            "r a gravity sewer pipe under full/pressure flow conditions."
        '
        'frmGravityMinorLosses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(644, 504)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnBendsrDsix)
        Me.Controls.Add(Me.btnBendsrDtwo)
        Me.Controls.Add(Me.btnBendCurved)
        Me.Controls.Add(Me.btnBendNS)
        Me.Controls.Add(Me.btnJunction)
        Me.Controls.Add(Me.btnTerminal)
        Me.Controls.Add(Me.btnStraight)
        Me.Controls.Add(Me.btnBends)
        Me.Controls.Add(Me.btnFFExpansion)
        Me.Controls.Add(Me.btnFFContraction)
        Me.Controls.Add(Me.btnPFExpansion)
        Me.Controls.Add(Me.btnPFContraction)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGravityMinorLosses"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Gravity Sewer - Minor Losses - Transitions, Bends and Manholes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPFExpansion As System.Windows.Forms.Button
    Friend WithEvents btnPFContraction As System.Windows.Forms.Button
    Friend WithEvents btnFFExpansion As System.Windows.Forms.Button
    Friend WithEvents btnFFContraction As System.Windows.Forms.Button
    Friend WithEvents btnBends As System.Windows.Forms.Button
    Friend WithEvents btnJunction As System.Windows.Forms.Button
    Friend WithEvents btnTerminal As System.Windows.Forms.Button
    Friend WithEvents btnStraight As System.Windows.Forms.Button
    Friend WithEvents btnBendNS As System.Windows.Forms.Button
    Friend WithEvents btnBendCurved As System.Windows.Forms.Button
    Friend WithEvents btnBendsrDtwo As System.Windows.Forms.Button
    Friend WithEvents btnBendsrDsix As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
