<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMHJunction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMHJunction))
        Me.txtbxA3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtbxA2 = New System.Windows.Forms.TextBox
        Me.txtbxA1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtbxTitle = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtbxQ2 = New System.Windows.Forms.TextBox
        Me.txtbxQ1 = New System.Windows.Forms.TextBox
        Me.lblOutput = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtbxQ3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtbxD2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtbxD1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtbxAngle = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.btnClear = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.cbxMetric = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtbxA3
        '
        Me.txtbxA3.Location = New System.Drawing.Point(272, 233)
        Me.txtbxA3.Name = "txtbxA3"
        Me.txtbxA3.Size = New System.Drawing.Size(100, 20)
        Me.txtbxA3.TabIndex = 85
        Me.txtbxA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(30, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(215, 13)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "Area Intersecting Branch Pipe (A3 - sf or sm)"
        '
        'txtbxA2
        '
        Me.txtbxA2.Location = New System.Drawing.Point(272, 205)
        Me.txtbxA2.Name = "txtbxA2"
        Me.txtbxA2.Size = New System.Drawing.Size(100, 20)
        Me.txtbxA2.TabIndex = 83
        Me.txtbxA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbxA1
        '
        Me.txtbxA1.Location = New System.Drawing.Point(272, 177)
        Me.txtbxA1.Name = "txtbxA1"
        Me.txtbxA1.Size = New System.Drawing.Size(100, 20)
        Me.txtbxA1.TabIndex = 82
        Me.txtbxA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 13)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Area Downstream Pipe (A2 - sf or sm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 13)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Area Upstream Pipe (A1 - sf or sm)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "Calculation Title:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Location = New System.Drawing.Point(132, 24)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(240, 20)
        Me.txtbxTitle.TabIndex = 78
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(505, 430)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "ft or m"
        '
        'txtbxQ2
        '
        Me.txtbxQ2.Location = New System.Drawing.Point(272, 121)
        Me.txtbxQ2.Name = "txtbxQ2"
        Me.txtbxQ2.Size = New System.Drawing.Size(100, 20)
        Me.txtbxQ2.TabIndex = 75
        Me.txtbxQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbxQ1
        '
        Me.txtbxQ1.Location = New System.Drawing.Point(272, 93)
        Me.txtbxQ1.Name = "txtbxQ1"
        Me.txtbxQ1.Size = New System.Drawing.Size(100, 20)
        Me.txtbxQ1.TabIndex = 74
        Me.txtbxQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOutput
        '
        Me.lblOutput.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput.Location = New System.Drawing.Point(399, 423)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput.TabIndex = 73
        Me.lblOutput.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 430)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(363, 13)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "H = ((Q2^2/gA2)-(Q1^2/gA1)-(Q3^2/gA3)cos JAng)/((A1+A2)/2))+D2-D1 = "
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(33, 372)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 71
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Downstream Flow (Q2 - cfs or cms)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Upstream Flow (Q1 - cfs or cms)"
        '
        'txtbxQ3
        '
        Me.txtbxQ3.Location = New System.Drawing.Point(272, 148)
        Me.txtbxQ3.Name = "txtbxQ3"
        Me.txtbxQ3.Size = New System.Drawing.Size(100, 20)
        Me.txtbxQ3.TabIndex = 87
        Me.txtbxQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(30, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(204, 13)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Intersecting Branch Flow (Q3 - cfs or cms)"
        '
        'txtbxD2
        '
        Me.txtbxD2.Location = New System.Drawing.Point(272, 287)
        Me.txtbxD2.Name = "txtbxD2"
        Me.txtbxD2.Size = New System.Drawing.Size(100, 20)
        Me.txtbxD2.TabIndex = 91
        Me.txtbxD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 294)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 13)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "Diameter Downstream Pipe (D2 - ft or m)"
        '
        'txtbxD1
        '
        Me.txtbxD1.Location = New System.Drawing.Point(272, 259)
        Me.txtbxD1.Name = "txtbxD1"
        Me.txtbxD1.Size = New System.Drawing.Size(100, 20)
        Me.txtbxD1.TabIndex = 89
        Me.txtbxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 266)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(182, 13)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Diameter Upstream Pipe (D1 - ft or m)"
        '
        'txtbxAngle
        '
        Me.txtbxAngle.Location = New System.Drawing.Point(272, 317)
        Me.txtbxAngle.Name = "txtbxAngle"
        Me.txtbxAngle.Size = New System.Drawing.Size(100, 20)
        Me.txtbxAngle.TabIndex = 93
        Me.txtbxAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 13)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "Junction Angle of Branch to Main (JAng - deg)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReferencesToolStripMenuItem, Me.ConversionsToolStripMenuItem, Me.CalculatorToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 94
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
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(297, 372)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 320
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = My.Resources.Resources.Manhole_Junction6
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(391, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(381, 220)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 321
        Me.PictureBox3.TabStop = False
        '
        'cbxMetric
        '
        Me.cbxMetric.AutoSize = True
        Me.cbxMetric.Location = New System.Drawing.Point(33, 62)
        Me.cbxMetric.Name = "cbxMetric"
        Me.cbxMetric.Size = New System.Drawing.Size(82, 17)
        Me.cbxMetric.TabIndex = 366
        Me.cbxMetric.Text = "Metric Units"
        Me.cbxMetric.UseVisualStyleBackColor = True
        '
        'frmMHJunction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 464)
        Me.Controls.Add(Me.cbxMetric)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtbxAngle)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtbxD2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtbxD1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtbxQ3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtbxA3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtbxA2)
        Me.Controls.Add(Me.txtbxA1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtbxTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtbxQ2)
        Me.Controls.Add(Me.txtbxQ1)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMHJunction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Gravity Sewer Design - Friction Losses - Manhole (Junction at Manh" & _
            "ole)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtbxA3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtbxA2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxA1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtbxQ2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxQ1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbxQ3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtbxD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbxD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtbxAngle As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ReferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxMetric As System.Windows.Forms.CheckBox
End Class
