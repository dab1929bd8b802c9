<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZalviTor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZalviTor))
        Me.btnUnitConversions = New System.Windows.Forms.Button
        Me.btnGravitySewer = New System.Windows.Forms.Button
        Me.btnCulverts = New System.Windows.Forms.Button
        Me.btnOpenChannels = New System.Windows.Forms.Button
        Me.btnStrmWtr = New System.Windows.Forms.Button
        Me.btnForceMainsPumps = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnReferences = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LicenseFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUnitConversions
        '
        Me.btnUnitConversions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitConversions.Location = New System.Drawing.Point(12, 222)
        Me.btnUnitConversions.Name = "btnUnitConversions"
        Me.btnUnitConversions.Size = New System.Drawing.Size(204, 33)
        Me.btnUnitConversions.TabIndex = 28
        Me.btnUnitConversions.Text = "Unit Conversion"
        Me.btnUnitConversions.UseVisualStyleBackColor = True
        '
        'btnGravitySewer
        '
        Me.btnGravitySewer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravitySewer.Location = New System.Drawing.Point(12, 144)
        Me.btnGravitySewer.Name = "btnGravitySewer"
        Me.btnGravitySewer.Size = New System.Drawing.Size(203, 33)
        Me.btnGravitySewer.TabIndex = 39
        Me.btnGravitySewer.Text = "Gravity Sewer"
        Me.btnGravitySewer.UseVisualStyleBackColor = True
        '
        'btnCulverts
        '
        Me.btnCulverts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCulverts.Location = New System.Drawing.Point(12, 105)
        Me.btnCulverts.Name = "btnCulverts"
        Me.btnCulverts.Size = New System.Drawing.Size(203, 33)
        Me.btnCulverts.TabIndex = 38
        Me.btnCulverts.Text = "Culverts"
        Me.btnCulverts.UseVisualStyleBackColor = True
        '
        'btnOpenChannels
        '
        Me.btnOpenChannels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChannels.Location = New System.Drawing.Point(12, 66)
        Me.btnOpenChannels.Name = "btnOpenChannels"
        Me.btnOpenChannels.Size = New System.Drawing.Size(203, 33)
        Me.btnOpenChannels.TabIndex = 37
        Me.btnOpenChannels.Text = "Open Channels"
        Me.btnOpenChannels.UseVisualStyleBackColor = True
        '
        'btnStrmWtr
        '
        Me.btnStrmWtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStrmWtr.Location = New System.Drawing.Point(12, 27)
        Me.btnStrmWtr.Name = "btnStrmWtr"
        Me.btnStrmWtr.Size = New System.Drawing.Size(203, 33)
        Me.btnStrmWtr.TabIndex = 36
        Me.btnStrmWtr.Text = "Hydrology"
        Me.btnStrmWtr.UseVisualStyleBackColor = True
        '
        'btnForceMainsPumps
        '
        Me.btnForceMainsPumps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForceMainsPumps.Location = New System.Drawing.Point(12, 183)
        Me.btnForceMainsPumps.Name = "btnForceMainsPumps"
        Me.btnForceMainsPumps.Size = New System.Drawing.Size(203, 33)
        Me.btnForceMainsPumps.TabIndex = 43
        Me.btnForceMainsPumps.Text = "Transmission Lines"
        Me.btnForceMainsPumps.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(221, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Time of Concentration, Rational Method and Modified Rational Method"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(221, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Flow Velocity, Discharge, Slope, Weirs, Parshall Flume and Froude Number"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(221, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Culvert Selection and Sizing, Inlet Control, Outlet Control and Outlet Velocity"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(221, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Sanitary/Storm Sewer, Velocity, Discharge, Slope, Head Loss and Pipe Loads"
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(221, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Velocity Head, Minor Losses, Total Dynamic Head and Pump Properties"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(221, 222)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "Acceleration, Angles, Area, Density, Energy, Flow. Force, Light, Length, Mass, P" & _
            "ower Pressure, Temperature, Torque, Velocity and Volume"
        '
        'btnReferences
        '
        Me.btnReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReferences.Location = New System.Drawing.Point(12, 261)
        Me.btnReferences.Name = "btnReferences"
        Me.btnReferences.Size = New System.Drawing.Size(203, 33)
        Me.btnReferences.TabIndex = 59
        Me.btnReferences.Text = "References"
        Me.btnReferences.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(221, 261)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(410, 33)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "Unified Facilities Criteria - Drainage In Areas Other Than Airfields, Wastewater " & _
            "Collection/Pumping and Water Distribution"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Image = Global.EvleLin.My.Resources.Resources.Prinenia_New_Website_logo_TM
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(12, 320)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 45)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 61
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(218, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "- Copyright 2009 - All rights reserved"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(101, 351)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 13)
        Me.LinkLabel1.TabIndex = 63
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "PrineNia Engineering"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LicenseFormToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LicenseFormToolStripMenuItem
        '
        Me.LicenseFormToolStripMenuItem.Name = "LicenseFormToolStripMenuItem"
        Me.LicenseFormToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.LicenseFormToolStripMenuItem.Text = "License Form"
        '
        'frmZalviTor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 364)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnReferences)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnForceMainsPumps)
        Me.Controls.Add(Me.btnGravitySewer)
        Me.Controls.Add(Me.btnCulverts)
        Me.Controls.Add(Me.btnOpenChannels)
        Me.Controls.Add(Me.btnStrmWtr)
        Me.Controls.Add(Me.btnUnitConversions)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmZalviTor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Hydraulics Calculator - Civil Engineering Design Calculation Softwa" & _
            "re"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUnitConversions As System.Windows.Forms.Button
    Friend WithEvents btnGravitySewer As System.Windows.Forms.Button
    Friend WithEvents btnCulverts As System.Windows.Forms.Button
    Friend WithEvents btnOpenChannels As System.Windows.Forms.Button
    Friend WithEvents btnStrmWtr As System.Windows.Forms.Button
    Friend WithEvents btnForceMainsPumps As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnReferences As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LicenseFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
