<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStormDrains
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStormDrains))
        Me.btnSlottedWeir = New System.Windows.Forms.Button()
        Me.btnCurbOr = New System.Windows.Forms.Button()
        Me.btnCurbWeir = New System.Windows.Forms.Button()
        Me.btnGratedOr = New System.Windows.Forms.Button()
        Me.btnGratedWeir = New System.Windows.Forms.Button()
        Me.btnSlottedOr = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSlottedWeir
        '
        Me.btnSlottedWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlottedWeir.Location = New System.Drawing.Point(12, 294)
        Me.btnSlottedWeir.Name = "btnSlottedWeir"
        Me.btnSlottedWeir.Size = New System.Drawing.Size(203, 33)
        Me.btnSlottedWeir.TabIndex = 45
        Me.btnSlottedWeir.Text = "Slotted (In Sump) - Low Flow"
        Me.btnSlottedWeir.UseVisualStyleBackColor = True
        '
        'btnCurbOr
        '
        Me.btnCurbOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCurbOr.Location = New System.Drawing.Point(12, 228)
        Me.btnCurbOr.Name = "btnCurbOr"
        Me.btnCurbOr.Size = New System.Drawing.Size(203, 33)
        Me.btnCurbOr.TabIndex = 44
        Me.btnCurbOr.Text = "Curb ( In Sump) - High Flow"
        Me.btnCurbOr.UseVisualStyleBackColor = True
        '
        'btnCurbWeir
        '
        Me.btnCurbWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCurbWeir.Location = New System.Drawing.Point(12, 162)
        Me.btnCurbWeir.Name = "btnCurbWeir"
        Me.btnCurbWeir.Size = New System.Drawing.Size(203, 33)
        Me.btnCurbWeir.TabIndex = 43
        Me.btnCurbWeir.Text = "Curb (In Sump) - Low Flow"
        Me.btnCurbWeir.UseVisualStyleBackColor = True
        '
        'btnGratedOr
        '
        Me.btnGratedOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGratedOr.Location = New System.Drawing.Point(12, 96)
        Me.btnGratedOr.Name = "btnGratedOr"
        Me.btnGratedOr.Size = New System.Drawing.Size(203, 33)
        Me.btnGratedOr.TabIndex = 42
        Me.btnGratedOr.Text = "Grated (In Sump) - High Flow"
        Me.btnGratedOr.UseVisualStyleBackColor = True
        '
        'btnGratedWeir
        '
        Me.btnGratedWeir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGratedWeir.Location = New System.Drawing.Point(12, 30)
        Me.btnGratedWeir.Name = "btnGratedWeir"
        Me.btnGratedWeir.Size = New System.Drawing.Size(203, 33)
        Me.btnGratedWeir.TabIndex = 41
        Me.btnGratedWeir.Text = "Grated (In Sump) - Low Flow"
        Me.btnGratedWeir.UseVisualStyleBackColor = True
        '
        'btnSlottedOr
        '
        Me.btnSlottedOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlottedOr.Location = New System.Drawing.Point(12, 360)
        Me.btnSlottedOr.Name = "btnSlottedOr"
        Me.btnSlottedOr.Size = New System.Drawing.Size(203, 33)
        Me.btnSlottedOr.TabIndex = 46
        Me.btnSlottedOr.Text = "Slotted (In Sump) - High Flow"
        Me.btnSlottedOr.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(222, 360)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(410, 33)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "Calculate the capacity of flow volume (Q) for a slotted inlet in a sump with dept" & _
            "h of water flow greater than 0.18 feet."
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 33)
        Me.Label13.TabIndex = 143
        Me.Label13.Text = "Calculate the capacity of flow volume (Q) for a slotted inlet in a sump with dept" & _
            "h of water flow less than 0.18 feet."
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 142
        Me.Label12.Text = "Calculate the capacity of flow volume (Q) of a curb inlet in a sump with depth of" & _
            " water flow greater than 1.4 feet deep."
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Calculate the capacity of flow volume (Q) of a curb inlet in a sump with depth of" & _
            " water flow less than or equal to 0.4 feet."
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 140
        Me.Label10.Text = "Calculate the capacity of flow volume (Q) of a grated inlet in a sump with depth " & _
            "of water flow greater than 1.4 feet deep."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "Calculate the capacity of flow volume (Q) of a grated inlet in a sump with depth " & _
            "of water flow less than or equal to 0.4 feet."
        '
        'frmStormDrains
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 439)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnSlottedOr)
        Me.Controls.Add(Me.btnSlottedWeir)
        Me.Controls.Add(Me.btnCurbOr)
        Me.Controls.Add(Me.btnCurbWeir)
        Me.Controls.Add(Me.btnGratedOr)
        Me.Controls.Add(Me.btnGratedWeir)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStormDrains"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Gravity Sewer - Storm Drain Inlet Design"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSlottedWeir As System.Windows.Forms.Button
    Friend WithEvents btnCurbOr As System.Windows.Forms.Button
    Friend WithEvents btnCurbWeir As System.Windows.Forms.Button
    Friend WithEvents btnGratedOr As System.Windows.Forms.Button
    Friend WithEvents btnGratedWeir As System.Windows.Forms.Button
    Friend WithEvents btnSlottedOr As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
