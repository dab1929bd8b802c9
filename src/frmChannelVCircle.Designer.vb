<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChannelVCircle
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChannelVCircle))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblOutput = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtbxw = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtbxTitle = New System.Windows.Forms.TextBox
        Me.txtbxn = New System.Windows.Forms.TextBox
        Me.txtbxS = New System.Windows.Forms.TextBox
        Me.txtbxd = New System.Windows.Forms.TextBox
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblOutputA = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblOutputWp = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblOutputR = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblOutputTW = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbxMetric = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReferencesToolStripMenuItem, Me.ConversionsToolStripMenuItem, Me.CalculatorToolStripMenuItem, Me.TablesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(734, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem1.Text = "Open"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem2.Text = "Close"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem3.Text = "Save"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem4.Text = "Print"
        '
        'ReferencesToolStripMenuItem
        '
        Me.ReferencesToolStripMenuItem.Name = "ReferencesToolStripMenuItem"
        Me.ReferencesToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ReferencesToolStripMenuItem.Text = "References"
        '
        'ConversionsToolStripMenuItem
        '
        Me.ConversionsToolStripMenuItem.Name = "ConversionsToolStripMenuItem"
        Me.ConversionsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.ConversionsToolStripMenuItem.Text = "Conversions"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.CalculatorToolStripMenuItem.Text = "Calculator"
        '
        'TablesToolStripMenuItem
        '
        Me.TablesToolStripMenuItem.Name = "TablesToolStripMenuItem"
        Me.TablesToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.TablesToolStripMenuItem.Text = "Tables"
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(368, 361)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 174
        Me.Label1.Text = "fps or mps"
        '
        'lblOutput
        '
        Me.lblOutput.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput.Location = New System.Drawing.Point(262, 354)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput.TabIndex = 173
        Me.lblOutput.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 361)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 13)
        Me.Label7.TabIndex = 172
        Me.Label7.Text = "V   = (1.486/n)*(R^2/3)*(S^1/2) = "
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(287, 213)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 171
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtbxw
        '
        Me.txtbxw.Location = New System.Drawing.Point(262, 84)
        Me.txtbxw.Name = "txtbxw"
        Me.txtbxw.Size = New System.Drawing.Size(100, 20)
        Me.txtbxw.TabIndex = 170
        Me.txtbxw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(221, 13)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Width of top of half circle channel (w - ft or m)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Calculation Title:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Location = New System.Drawing.Point(122, 27)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(240, 20)
        Me.txtbxTitle.TabIndex = 167
        '
        'txtbxn
        '
        Me.txtbxn.Location = New System.Drawing.Point(262, 177)
        Me.txtbxn.Name = "txtbxn"
        Me.txtbxn.Size = New System.Drawing.Size(100, 20)
        Me.txtbxn.TabIndex = 166
        Me.txtbxn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbxS
        '
        Me.txtbxS.Location = New System.Drawing.Point(262, 146)
        Me.txtbxS.Name = "txtbxS"
        Me.txtbxS.Size = New System.Drawing.Size(100, 20)
        Me.txtbxS.TabIndex = 165
        Me.txtbxS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbxd
        '
        Me.txtbxd.Location = New System.Drawing.Point(262, 115)
        Me.txtbxd.Name = "txtbxd"
        Me.txtbxd.Size = New System.Drawing.Size(100, 20)
        Me.txtbxd.TabIndex = 164
        Me.txtbxd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(18, 213)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 163
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 13)
        Me.Label6.TabIndex = 162
        Me.Label6.Text = "Manning's Roughness Coefficient (n)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 13)
        Me.Label5.TabIndex = 161
        Me.Label5.Text = "Slope, rise/run, (S - ft/ft or m/m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 13)
        Me.Label4.TabIndex = 160
        Me.Label4.Text = "Depth of flow in channel (d - ft or m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(368, 286)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "sf or sm"
        '
        'lblOutputA
        '
        Me.lblOutputA.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputA.Location = New System.Drawing.Point(262, 279)
        Me.lblOutputA.Name = "lblOutputA"
        Me.lblOutputA.Size = New System.Drawing.Size(100, 20)
        Me.lblOutputA.TabIndex = 176
        Me.lblOutputA.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 286)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "Area (A) ="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(368, 311)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "ft or m"
        '
        'lblOutputWp
        '
        Me.lblOutputWp.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputWp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputWp.Location = New System.Drawing.Point(262, 304)
        Me.lblOutputWp.Name = "lblOutputWp"
        Me.lblOutputWp.Size = New System.Drawing.Size(100, 20)
        Me.lblOutputWp.TabIndex = 179
        Me.lblOutputWp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 311)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 13)
        Me.Label13.TabIndex = 178
        Me.Label13.Text = "Wet Perimeter (Wp) = "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(368, 336)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 183
        Me.Label14.Text = "ft or m"
        '
        'lblOutputR
        '
        Me.lblOutputR.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputR.Location = New System.Drawing.Point(262, 329)
        Me.lblOutputR.Name = "lblOutputR"
        Me.lblOutputR.Size = New System.Drawing.Size(100, 20)
        Me.lblOutputR.TabIndex = 182
        Me.lblOutputR.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 336)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(154, 13)
        Me.Label16.TabIndex = 181
        Me.Label16.Text = "Hydraulic Radius (R) = A/Wp ="
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.Half_Circle6
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(420, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(283, 197)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 184
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(368, 261)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 268
        Me.Label15.Text = "ft or m"
        '
        'lblOutputTW
        '
        Me.lblOutputTW.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputTW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputTW.Location = New System.Drawing.Point(262, 254)
        Me.lblOutputTW.Name = "lblOutputTW"
        Me.lblOutputTW.Size = New System.Drawing.Size(100, 20)
        Me.lblOutputTW.TabIndex = 267
        Me.lblOutputTW.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 261)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 13)
        Me.Label17.TabIndex = 266
        Me.Label17.Text = "Width of the water surface (w) = "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 387)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(163, 13)
        Me.Label9.TabIndex = 270
        Me.Label9.Text = "V   = (1.00/n)*(R^2/3)*(S^1/2) = "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 374)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 269
        Me.Label12.Text = "or"
        '
        'cbxMetric
        '
        Me.cbxMetric.AutoSize = True
        Me.cbxMetric.Location = New System.Drawing.Point(21, 61)
        Me.cbxMetric.Name = "cbxMetric"
        Me.cbxMetric.Size = New System.Drawing.Size(82, 17)
        Me.cbxMetric.TabIndex = 278
        Me.cbxMetric.Text = "Metric Units"
        Me.cbxMetric.UseVisualStyleBackColor = True
        '
        'frmChannelVCircle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 404)
        Me.Controls.Add(Me.cbxMetric)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblOutputTW)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblOutputR)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblOutputWp)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblOutputA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtbxw)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtbxTitle)
        Me.Controls.Add(Me.txtbxn)
        Me.Controls.Add(Me.txtbxS)
        Me.Controls.Add(Me.txtbxd)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmChannelVCircle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Open Channel Design - Half Circle Shaped Channel - Calculate Flow " & _
            "Velocity (V)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TablesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtbxw As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtbxn As System.Windows.Forms.TextBox
    Friend WithEvents txtbxS As System.Windows.Forms.TextBox
    Friend WithEvents txtbxd As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblOutputR As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblOutputWp As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblOutputA As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblOutputTW As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbxMetric As System.Windows.Forms.CheckBox
End Class
