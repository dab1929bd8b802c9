<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemperature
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemperature))
        Me.lblOutputunit = New System.Windows.Forms.Label()
        Me.lblInputunit = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstConvertto = New System.Windows.Forms.ListBox()
        Me.lstConvertFrm = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lblOutputunit
        '
        Me.lblOutputunit.Location = New System.Drawing.Point(244, 232)
        Me.lblOutputunit.Name = "lblOutputunit"
        Me.lblOutputunit.Size = New System.Drawing.Size(185, 25)
        Me.lblOutputunit.TabIndex = 37
        '
        'lblInputunit
        '
        Me.lblInputunit.Location = New System.Drawing.Point(244, 207)
        Me.lblInputunit.Name = "lblInputunit"
        Me.lblInputunit.Size = New System.Drawing.Size(185, 25)
        Me.lblInputunit.TabIndex = 36
        '
        'lblOutput
        '
        Me.lblOutput.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput.Location = New System.Drawing.Point(49, 234)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(183, 20)
        Me.lblOutput.TabIndex = 35
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(49, 209)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(183, 20)
        Me.txtInput.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Output"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Convert From"
        '
        'lstConvertto
        '
        Me.lstConvertto.FormattingEnabled = True
        Me.lstConvertto.Items.AddRange(New Object() {"Celsius", "Fahrenheit", "Kelvin"})
        Me.lstConvertto.Location = New System.Drawing.Point(224, 30)
        Me.lstConvertto.Name = "lstConvertto"
        Me.lstConvertto.Size = New System.Drawing.Size(99, 69)
        Me.lstConvertto.TabIndex = 29
        '
        'lstConvertFrm
        '
        Me.lstConvertFrm.FormattingEnabled = True
        Me.lstConvertFrm.Items.AddRange(New Object() {"Celsius", "Fahrenheit", "Kelvin"})
        Me.lstConvertFrm.Location = New System.Drawing.Point(49, 30)
        Me.lstConvertFrm.Name = "lstConvertFrm"
        Me.lstConvertFrm.Size = New System.Drawing.Size(99, 69)
        Me.lstConvertFrm.TabIndex = 28
        '
        'frmTemperature
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 314)
        Me.Controls.Add(Me.lblOutputunit)
        Me.Controls.Add(Me.lblInputunit)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstConvertto)
        Me.Controls.Add(Me.lstConvertFrm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTemperature"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - Unit Conversion - Temperature"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOutputunit As System.Windows.Forms.Label
    Friend WithEvents lblInputunit As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstConvertto As System.Windows.Forms.ListBox
    Friend WithEvents lstConvertFrm As System.Windows.Forms.ListBox
End Class
