<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReferences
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
        Me.lstReferences = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lstReferences
        '
        Me.lstReferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstReferences.FormattingEnabled = True
        Me.lstReferences.HorizontalScrollbar = True
        Me.lstReferences.Items.AddRange(New Object() {"Unified Facilities Criteria - Drainage In Areas Other Than Airfields, Wastewater " & _
                    "Collection/Pumping and Water Distribution", "Chow, Open Channel Hydraulics", "Larry W. Mays, StormWater Collection System Design Handbook", "HEC-22"})
        Me.lstReferences.Location = New System.Drawing.Point(0, 0)
        Me.lstReferences.Name = "lstReferences"
        Me.lstReferences.Size = New System.Drawing.Size(664, 95)
        Me.lstReferences.TabIndex = 0
        '
        'frmReferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 95)
        Me.Controls.Add(Me.lstReferences)
        Me.Name = "frmReferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ZALVITOR - References"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstReferences As System.Windows.Forms.ListBox
End Class
