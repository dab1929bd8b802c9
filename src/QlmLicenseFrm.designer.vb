<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QlmLicenseFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QlmLicenseFrm))
        Me.imgList32 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRegister = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.lblResult = New System.Windows.Forms.Label
        Me.pictStatus = New System.Windows.Forms.PictureBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtLicenseKey = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.imgList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.pictStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgList32
        '
        Me.imgList32.ImageStream = CType(resources.GetObject("imgList32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList32.Images.SetKeyName(0, "certificate.ico")
        Me.imgList32.Images.SetKeyName(1, "certificate_add.ico")
        Me.imgList32.Images.SetKeyName(2, "certificate_broken.ico")
        Me.imgList32.Images.SetKeyName(3, "certificate_delete.ico")
        Me.imgList32.Images.SetKeyName(4, "certificate_error.ico")
        Me.imgList32.Images.SetKeyName(5, "certificate_information.ico")
        Me.imgList32.Images.SetKeyName(6, "certificate_new.ico")
        Me.imgList32.Images.SetKeyName(7, "certificate_ok.ico")
        Me.imgList32.Images.SetKeyName(8, "certificate_preferences.ico")
        Me.imgList32.Images.SetKeyName(9, "certificate_refresh.ico")
        Me.imgList32.Images.SetKeyName(10, "certificate_view.ico")
        Me.imgList32.Images.SetKeyName(11, "certificate_warning.ico")
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRegister.Location = New System.Drawing.Point(25, 519)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(68, 23)
        Me.btnRegister.TabIndex = 20
        Me.btnRegister.Text = "&Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label2.Location = New System.Drawing.Point(22, 280)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(543, 48)
        Me.label2.TabIndex = 15
        Me.label2.Text = resources.GetString("label2.Text")
        '
        'lblResult
        '
        Me.lblResult.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResult.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblResult.Location = New System.Drawing.Point(103, 372)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(462, 22)
        Me.lblResult.TabIndex = 14
        '
        'pictStatus
        '
        Me.pictStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pictStatus.Location = New System.Drawing.Point(44, 372)
        Me.pictStatus.Name = "pictStatus"
        Me.pictStatus.Size = New System.Drawing.Size(31, 32)
        Me.pictStatus.TabIndex = 23
        Me.pictStatus.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClose.Location = New System.Drawing.Point(106, 519)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 23)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Clo&se"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtLicenseKey
        '
        Me.txtLicenseKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicenseKey.Location = New System.Drawing.Point(103, 343)
        Me.txtLicenseKey.Name = "txtLicenseKey"
        Me.txtLicenseKey.Size = New System.Drawing.Size(462, 20)
        Me.txtLicenseKey.TabIndex = 19
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label1.Location = New System.Drawing.Point(22, 346)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(68, 13)
        Me.label1.TabIndex = 16
        Me.label1.Text = "&License Key:"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStatus.Location = New System.Drawing.Point(103, 403)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(462, 43)
        Me.lblStatus.TabIndex = 17
        '
        'imgList16
        '
        Me.imgList16.ImageStream = CType(resources.GetObject("imgList16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList16.Images.SetKeyName(0, "certificate.png")
        Me.imgList16.Images.SetKeyName(1, "certificate_add.png")
        Me.imgList16.Images.SetKeyName(2, "certificate_broken.png")
        Me.imgList16.Images.SetKeyName(3, "certificate_delete.png")
        Me.imgList16.Images.SetKeyName(4, "certificate_error.png")
        Me.imgList16.Images.SetKeyName(5, "certificate_information.png")
        Me.imgList16.Images.SetKeyName(6, "certificate_new.png")
        Me.imgList16.Images.SetKeyName(7, "certificate_ok.png")
        Me.imgList16.Images.SetKeyName(8, "certificate_preferences.png")
        Me.imgList16.Images.SetKeyName(9, "certificate_refresh.png")
        Me.imgList16.Images.SetKeyName(10, "certificate_view.png")
        Me.imgList16.Images.SetKeyName(11, "certificate_warning.png")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = My.Resources.Resources.Prinenia_New_Website_logo_TM
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(285, 520)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(82, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Items.AddRange(New Object() {"ZALVITOR SOFTWARE LICENSE TERMS", "PRINENIA ENGINEERING, ZALVITOR PRODUCT FAMILY", "", resources.GetString("ListBox1.Items"), "", vbTab & "• updates,", vbTab & "• supplements,", vbTab & "• Internet-based services, and ", vbTab & "• support services for this software, unless other terms accompany those i" & _
                    "tems. If so, those terms apply.", "", "BY USING THE SOFTWARE, YOU ACCEPT THESE TERMS. IF YOU DO NOT ACCEPT THEM, DO" & _
                    " NOT USE THE SOFTWARE.", "", "If you comply with these license terms, you have the rights below.", "", "1. INSTALLATION AND USE RIGHTS. ", vbTab & "• You may install and use the purchased number of licensed copies of the softwa" & _
                    "re on your premises to perform Civil Engineering Calculations. ", vbTab & "• The software is for licensee use only.  You may not deploy or re-distribute th" & _
                    "e software.", resources.GetString("ListBox1.Items1"), resources.GetString("ListBox1.Items2"), vbTab & "• reverse engineer, decompile or disassemble the software, except and only to th" & _
                    "e extent that applicable law expressly permits, despite this limitation;", vbTab & "• make more copies of the software than specified in this agreement or allowed " & _
                    "by applicable law, despite this limitation;", vbTab & "• publish the software for others to copy;", vbTab & "• rent, lease or lend the software;", vbTab & "• transfer the software or this agreement to any third party; or", vbTab & "• use the software for commercial software hosting services.", "4. ENTIRE AGREEMENT. This agreement, and the terms for supplements, updates, Int" & _
                    "ernet-based services and support services that you use, are the entire agreement" & _
                    " for the software and support services.", "5. APPLICABLE LAW.", resources.GetString("ListBox1.Items3"), "b. Outside the United States. If you acquired the software in any other country," & _
                    " the laws of that country apply.", resources.GetString("ListBox1.Items4"), resources.GetString("ListBox1.Items5"), resources.GetString("ListBox1.Items6"), "This limitation applies to", vbTab & "• anything related to the software, services, content (including code) on third" & _
                    " party Internet sites, or third party programs; and", vbTab & "• claims for breach of contract, breach of warranty, guarantee or condition, str" & _
                    "ict liability, negligence, or other tort to the extent permitted by applicable l" & _
                    "aw.", "It also applies even if Brinolor Zenbelio/PrineNia Engineering knew or should have known" & _
                    " about the possibility of the damages. ", "The above limitation or exclusion may not apply to you because your country may" & _
                    " not allow the exclusion or limitation of incidental, consequential or other dam" & _
                    "ages."})
        Me.ListBox1.Location = New System.Drawing.Point(25, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(540, 251)
        Me.ListBox1.TabIndex = 28
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(369, 552)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 13)
        Me.LinkLabel1.TabIndex = 65
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "PrineNia Engineering"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(481, 552)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "- Copyright 2009"
        '
        'QlmLicenseFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(582, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.pictStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtLicenseKey)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.lblStatus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "QlmLicenseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVITOR - License Registration"
        CType(Me.pictStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents imgList32 As System.Windows.Forms.ImageList
    Private WithEvents btnRegister As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents lblResult As System.Windows.Forms.Label
    Private WithEvents pictStatus As System.Windows.Forms.PictureBox
    Private WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents txtLicenseKey As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents lblStatus As System.Windows.Forms.Label
    Private WithEvents imgList16 As System.Windows.Forms.ImageList
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
