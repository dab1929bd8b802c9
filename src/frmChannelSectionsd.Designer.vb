<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChannelSectionsd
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
        Me.btnRectangle = New System.Windows.Forms.Button
        Me.btnTrapezoid = New System.Windows.Forms.Button
        Me.btnVditch = New System.Windows.Forms.Button
        Me.btnHalfCircle = New System.Windows.Forms.Button
        Me.btnParabola = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnRectangle
        '
        Me.btnRectangle.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRectangle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRectangle.Location = New System.Drawing.Point(73, 117)
        Me.btnRectangle.Name = "btnRectangle"
        Me.btnRectangle.Size = New System.Drawing.Size(203, 31)
        Me.btnRectangle.TabIndex = 38
        Me.btnRectangle.Text = "Rectangle"
        Me.btnRectangle.UseVisualStyleBackColor = True
        '
        'btnTrapezoid
        '
        Me.btnTrapezoid.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnTrapezoid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrapezoid.Location = New System.Drawing.Point(73, 70)
        Me.btnTrapezoid.Name = "btnTrapezoid"
        Me.btnTrapezoid.Size = New System.Drawing.Size(203, 31)
        Me.btnTrapezoid.TabIndex = 37
        Me.btnTrapezoid.Text = "Trapezoid"
        Me.btnTrapezoid.UseVisualStyleBackColor = True
        '
        'btnVditch
        '
        Me.btnVditch.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnVditch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVditch.Location = New System.Drawing.Point(73, 23)
        Me.btnVditch.Name = "btnVditch"
        Me.btnVditch.Size = New System.Drawing.Size(203, 31)
        Me.btnVditch.TabIndex = 36
        Me.btnVditch.Text = "V - Ditch"
        Me.btnVditch.UseVisualStyleBackColor = True
        '
        'btnHalfCircle
        '
        Me.btnHalfCircle.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHalfCircle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHalfCircle.Location = New System.Drawing.Point(73, 164)
        Me.btnHalfCircle.Name = "btnHalfCircle"
        Me.btnHalfCircle.Size = New System.Drawing.Size(203, 31)
        Me.btnHalfCircle.TabIndex = 39
        Me.btnHalfCircle.Text = "Half Circle"
        Me.btnHalfCircle.UseVisualStyleBackColor = True
        '
        'btnParabola
        '
        Me.btnParabola.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnParabola.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParabola.Location = New System.Drawing.Point(73, 211)
        Me.btnParabola.Name = "btnParabola"
        Me.btnParabola.Size = New System.Drawing.Size(203, 31)
        Me.btnParabola.TabIndex = 40
        Me.btnParabola.Text = "Parabola"
        Me.btnParabola.UseVisualStyleBackColor = True
        '
        'frmChannelSectionsd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(349, 269)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnParabola)
        Me.Controls.Add(Me.btnHalfCircle)
        Me.Controls.Add(Me.btnRectangle)
        Me.Controls.Add(Me.btnTrapezoid)
        Me.Controls.Add(Me.btnVditch)
        Me.Name = "frmChannelSectionsd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose a channel cross-section shape."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRectangle As System.Windows.Forms.Button
    Friend WithEvents btnTrapezoid As System.Windows.Forms.Button
    Friend WithEvents btnVditch As System.Windows.Forms.Button
    Friend WithEvents btnHalfCircle As System.Windows.Forms.Button
    Friend WithEvents btnParabola As System.Windows.Forms.Button
End Class
