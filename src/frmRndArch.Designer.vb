<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRndArch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRndArch))
        Me.btnRndPipe = New System.Windows.Forms.Button()
        Me.btnArchPipe = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnRndPipe
        '
        Me.btnRndPipe.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnRndPipe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRndPipe.Location = New System.Drawing.Point(65, 22)
        Me.btnRndPipe.Name = "btnRndPipe"
        Me.btnRndPipe.Size = New System.Drawing.Size(203, 31)
        Me.btnRndPipe.TabIndex = 31
        Me.btnRndPipe.Text = "Round Pipe?"
        Me.btnRndPipe.UseVisualStyleBackColor = True
        '
        'btnArchPipe
        '
        Me.btnArchPipe.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnArchPipe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchPipe.Location = New System.Drawing.Point(65, 91)
        Me.btnArchPipe.Name = "btnArchPipe"
        Me.btnArchPipe.Size = New System.Drawing.Size(203, 31)
        Me.btnArchPipe.TabIndex = 32
        Me.btnArchPipe.Text = "Arch Pipe?"
        Me.btnArchPipe.UseVisualStyleBackColor = True
        '
        'frmRndArch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 157)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnArchPipe)
        Me.Controls.Add(Me.btnRndPipe)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRndArch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "For Round or Arch Pipe?"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRndPipe As System.Windows.Forms.Button
    Friend WithEvents btnArchPipe As System.Windows.Forms.Button
End Class
