<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.panDirs = New System.Windows.Forms.Panel()
        Me.lblOutDir = New System.Windows.Forms.Label()
        Me.lblInDir = New System.Windows.Forms.Label()
        Me.btnOutDir = New System.Windows.Forms.Button()
        Me.btnInDir = New System.Windows.Forms.Button()
        Me.txtOutDir = New System.Windows.Forms.TextBox()
        Me.txtInDir = New System.Windows.Forms.TextBox()
        Me.panFiletypes = New System.Windows.Forms.Panel()
        Me.cbTif = New System.Windows.Forms.CheckBox()
        Me.cbGif = New System.Windows.Forms.CheckBox()
        Me.cbBmp = New System.Windows.Forms.CheckBox()
        Me.cbPng = New System.Windows.Forms.CheckBox()
        Me.cbJpg = New System.Windows.Forms.CheckBox()
        Me.cbAll = New System.Windows.Forms.CheckBox()
        Me.lblFiletypes = New System.Windows.Forms.Label()
        Me.panNames = New System.Windows.Forms.Panel()
        Me.radNone = New System.Windows.Forms.RadioButton()
        Me.radPrefix = New System.Windows.Forms.RadioButton()
        Me.radSuffix = New System.Windows.Forms.RadioButton()
        Me.txtNameAdj = New System.Windows.Forms.TextBox()
        Me.lblNameAdjustments = New System.Windows.Forms.Label()
        Me.panOutSize = New System.Windows.Forms.Panel()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.lblX = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblOutputSize = New System.Windows.Forms.Label()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panDirs.SuspendLayout()
        Me.panFiletypes.SuspendLayout()
        Me.panNames.SuspendLayout()
        Me.panOutSize.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panDirs
        '
        Me.panDirs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDirs.Controls.Add(Me.lblOutDir)
        Me.panDirs.Controls.Add(Me.lblInDir)
        Me.panDirs.Controls.Add(Me.btnOutDir)
        Me.panDirs.Controls.Add(Me.btnInDir)
        Me.panDirs.Controls.Add(Me.txtOutDir)
        Me.panDirs.Controls.Add(Me.txtInDir)
        Me.panDirs.Location = New System.Drawing.Point(12, 114)
        Me.panDirs.Name = "panDirs"
        Me.panDirs.Size = New System.Drawing.Size(365, 131)
        Me.panDirs.TabIndex = 0
        '
        'lblOutDir
        '
        Me.lblOutDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutDir.Location = New System.Drawing.Point(14, 71)
        Me.lblOutDir.Name = "lblOutDir"
        Me.lblOutDir.Size = New System.Drawing.Size(299, 18)
        Me.lblOutDir.TabIndex = 6
        Me.lblOutDir.Text = "Output Directory"
        Me.lblOutDir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInDir
        '
        Me.lblInDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInDir.Location = New System.Drawing.Point(14, 13)
        Me.lblInDir.Name = "lblInDir"
        Me.lblInDir.Size = New System.Drawing.Size(299, 18)
        Me.lblInDir.TabIndex = 5
        Me.lblInDir.Text = "Input Directory"
        Me.lblInDir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOutDir
        '
        Me.btnOutDir.Location = New System.Drawing.Point(319, 92)
        Me.btnOutDir.Name = "btnOutDir"
        Me.btnOutDir.Size = New System.Drawing.Size(30, 20)
        Me.btnOutDir.TabIndex = 4
        Me.btnOutDir.Text = "..."
        Me.btnOutDir.UseVisualStyleBackColor = True
        '
        'btnInDir
        '
        Me.btnInDir.Location = New System.Drawing.Point(319, 34)
        Me.btnInDir.Name = "btnInDir"
        Me.btnInDir.Size = New System.Drawing.Size(30, 20)
        Me.btnInDir.TabIndex = 3
        Me.btnInDir.Text = "..."
        Me.btnInDir.UseVisualStyleBackColor = True
        '
        'txtOutDir
        '
        Me.txtOutDir.Location = New System.Drawing.Point(17, 92)
        Me.txtOutDir.Name = "txtOutDir"
        Me.txtOutDir.ReadOnly = True
        Me.txtOutDir.Size = New System.Drawing.Size(296, 20)
        Me.txtOutDir.TabIndex = 2
        '
        'txtInDir
        '
        Me.txtInDir.Location = New System.Drawing.Point(17, 34)
        Me.txtInDir.Name = "txtInDir"
        Me.txtInDir.ReadOnly = True
        Me.txtInDir.Size = New System.Drawing.Size(296, 20)
        Me.txtInDir.TabIndex = 1
        '
        'panFiletypes
        '
        Me.panFiletypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panFiletypes.Controls.Add(Me.cbTif)
        Me.panFiletypes.Controls.Add(Me.cbGif)
        Me.panFiletypes.Controls.Add(Me.cbBmp)
        Me.panFiletypes.Controls.Add(Me.cbPng)
        Me.panFiletypes.Controls.Add(Me.cbJpg)
        Me.panFiletypes.Controls.Add(Me.cbAll)
        Me.panFiletypes.Controls.Add(Me.lblFiletypes)
        Me.panFiletypes.Location = New System.Drawing.Point(407, 114)
        Me.panFiletypes.Name = "panFiletypes"
        Me.panFiletypes.Size = New System.Drawing.Size(166, 131)
        Me.panFiletypes.TabIndex = 1
        '
        'cbTif
        '
        Me.cbTif.AutoSize = True
        Me.cbTif.Location = New System.Drawing.Point(91, 96)
        Me.cbTif.Name = "cbTif"
        Me.cbTif.Size = New System.Drawing.Size(42, 17)
        Me.cbTif.TabIndex = 6
        Me.cbTif.Text = "TIF"
        Me.cbTif.UseVisualStyleBackColor = True
        '
        'cbGif
        '
        Me.cbGif.AutoSize = True
        Me.cbGif.Location = New System.Drawing.Point(91, 73)
        Me.cbGif.Name = "cbGif"
        Me.cbGif.Size = New System.Drawing.Size(43, 17)
        Me.cbGif.TabIndex = 5
        Me.cbGif.Text = "GIF"
        Me.cbGif.UseVisualStyleBackColor = True
        '
        'cbBmp
        '
        Me.cbBmp.AutoSize = True
        Me.cbBmp.Location = New System.Drawing.Point(91, 50)
        Me.cbBmp.Name = "cbBmp"
        Me.cbBmp.Size = New System.Drawing.Size(49, 17)
        Me.cbBmp.TabIndex = 4
        Me.cbBmp.Text = "BMP"
        Me.cbBmp.UseVisualStyleBackColor = True
        '
        'cbPng
        '
        Me.cbPng.AutoSize = True
        Me.cbPng.Location = New System.Drawing.Point(25, 96)
        Me.cbPng.Name = "cbPng"
        Me.cbPng.Size = New System.Drawing.Size(49, 17)
        Me.cbPng.TabIndex = 3
        Me.cbPng.Text = "PNG"
        Me.cbPng.UseVisualStyleBackColor = True
        '
        'cbJpg
        '
        Me.cbJpg.AutoSize = True
        Me.cbJpg.Location = New System.Drawing.Point(25, 73)
        Me.cbJpg.Name = "cbJpg"
        Me.cbJpg.Size = New System.Drawing.Size(46, 17)
        Me.cbJpg.TabIndex = 2
        Me.cbJpg.Text = "JPG"
        Me.cbJpg.UseVisualStyleBackColor = True
        '
        'cbAll
        '
        Me.cbAll.AutoSize = True
        Me.cbAll.Checked = True
        Me.cbAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAll.Location = New System.Drawing.Point(25, 50)
        Me.cbAll.Name = "cbAll"
        Me.cbAll.Size = New System.Drawing.Size(45, 17)
        Me.cbAll.TabIndex = 1
        Me.cbAll.Text = "ALL"
        Me.cbAll.UseVisualStyleBackColor = True
        '
        'lblFiletypes
        '
        Me.lblFiletypes.AutoSize = True
        Me.lblFiletypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiletypes.Location = New System.Drawing.Point(50, 16)
        Me.lblFiletypes.Name = "lblFiletypes"
        Me.lblFiletypes.Size = New System.Drawing.Size(55, 15)
        Me.lblFiletypes.TabIndex = 0
        Me.lblFiletypes.Text = "Filetypes"
        '
        'panNames
        '
        Me.panNames.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panNames.Controls.Add(Me.radNone)
        Me.panNames.Controls.Add(Me.radPrefix)
        Me.panNames.Controls.Add(Me.radSuffix)
        Me.panNames.Controls.Add(Me.txtNameAdj)
        Me.panNames.Controls.Add(Me.lblNameAdjustments)
        Me.panNames.Location = New System.Drawing.Point(12, 266)
        Me.panNames.Name = "panNames"
        Me.panNames.Size = New System.Drawing.Size(238, 100)
        Me.panNames.TabIndex = 2
        '
        'radNone
        '
        Me.radNone.AutoSize = True
        Me.radNone.Location = New System.Drawing.Point(156, 65)
        Me.radNone.Name = "radNone"
        Me.radNone.Size = New System.Drawing.Size(51, 17)
        Me.radNone.TabIndex = 4
        Me.radNone.Text = "None"
        Me.radNone.UseVisualStyleBackColor = True
        '
        'radPrefix
        '
        Me.radPrefix.AutoSize = True
        Me.radPrefix.Location = New System.Drawing.Point(156, 41)
        Me.radPrefix.Name = "radPrefix"
        Me.radPrefix.Size = New System.Drawing.Size(51, 17)
        Me.radPrefix.TabIndex = 3
        Me.radPrefix.Text = "Prefix"
        Me.radPrefix.UseVisualStyleBackColor = True
        '
        'radSuffix
        '
        Me.radSuffix.AutoSize = True
        Me.radSuffix.Checked = True
        Me.radSuffix.Location = New System.Drawing.Point(156, 18)
        Me.radSuffix.Name = "radSuffix"
        Me.radSuffix.Size = New System.Drawing.Size(51, 17)
        Me.radSuffix.TabIndex = 2
        Me.radSuffix.TabStop = True
        Me.radSuffix.Text = "Suffix"
        Me.radSuffix.UseVisualStyleBackColor = True
        '
        'txtNameAdj
        '
        Me.txtNameAdj.Location = New System.Drawing.Point(12, 41)
        Me.txtNameAdj.Name = "txtNameAdj"
        Me.txtNameAdj.Size = New System.Drawing.Size(108, 20)
        Me.txtNameAdj.TabIndex = 1
        Me.txtNameAdj.Text = "thumb"
        '
        'lblNameAdjustments
        '
        Me.lblNameAdjustments.AutoSize = True
        Me.lblNameAdjustments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameAdjustments.Location = New System.Drawing.Point(9, 10)
        Me.lblNameAdjustments.Name = "lblNameAdjustments"
        Me.lblNameAdjustments.Size = New System.Drawing.Size(111, 15)
        Me.lblNameAdjustments.TabIndex = 0
        Me.lblNameAdjustments.Text = "Name Adjustments"
        '
        'panOutSize
        '
        Me.panOutSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOutSize.Controls.Add(Me.txtHeight)
        Me.panOutSize.Controls.Add(Me.lblX)
        Me.panOutSize.Controls.Add(Me.txtWidth)
        Me.panOutSize.Controls.Add(Me.lblHeight)
        Me.panOutSize.Controls.Add(Me.lblWidth)
        Me.panOutSize.Controls.Add(Me.lblOutputSize)
        Me.panOutSize.Location = New System.Drawing.Point(278, 266)
        Me.panOutSize.Name = "panOutSize"
        Me.panOutSize.Size = New System.Drawing.Size(152, 100)
        Me.panOutSize.TabIndex = 3
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(84, 57)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(55, 20)
        Me.txtHeight.TabIndex = 5
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblX.Location = New System.Drawing.Point(67, 58)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(16, 15)
        Me.lblX.TabIndex = 4
        Me.lblX.Text = "X"
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(12, 57)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(55, 20)
        Me.txtWidth.TabIndex = 3
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(91, 41)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(38, 13)
        Me.lblHeight.TabIndex = 2
        Me.lblHeight.Text = "Height"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(21, 41)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblWidth.TabIndex = 1
        Me.lblWidth.Text = "Width"
        '
        'lblOutputSize
        '
        Me.lblOutputSize.AutoSize = True
        Me.lblOutputSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputSize.Location = New System.Drawing.Point(42, 11)
        Me.lblOutputSize.Name = "lblOutputSize"
        Me.lblOutputSize.Size = New System.Drawing.Size(70, 15)
        Me.lblOutputSize.TabIndex = 0
        Me.lblOutputSize.Text = "Output Size"
        '
        'btnConvert
        '
        Me.btnConvert.BackColor = System.Drawing.Color.SandyBrown
        Me.btnConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Location = New System.Drawing.Point(457, 295)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(91, 45)
        Me.btnConvert.TabIndex = 4
        Me.btnConvert.Text = "CONVERT"
        Me.btnConvert.UseVisualStyleBackColor = False
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(12, 381)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(561, 23)
        Me.pbProgress.TabIndex = 5
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(12, 407)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(561, 23)
        Me.lblProgress.TabIndex = 6
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Logo
        Me.PictureBox1.Location = New System.Drawing.Point(15, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(222, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(318, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 31)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "ALL THUMBS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(286, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 25)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Bulk Thumbnail Creation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(273, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 25)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "for Your Image Collections"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.prinodor_2013_300x68
        Me.PictureBox2.Location = New System.Drawing.Point(144, 433)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(300, 68)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 522)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(519, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Copyright (c) 2013, Prinodor Arts and Graphics.  All Rights Reserved."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(191, 502)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "www.PRINODOR.example"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 551)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.panOutSize)
        Me.Controls.Add(Me.panNames)
        Me.Controls.Add(Me.panFiletypes)
        Me.Controls.Add(Me.panDirs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "All Thumbs"
        Me.panDirs.ResumeLayout(False)
        Me.panDirs.PerformLayout()
        Me.panFiletypes.ResumeLayout(False)
        Me.panFiletypes.PerformLayout()
        Me.panNames.ResumeLayout(False)
        Me.panNames.PerformLayout()
        Me.panOutSize.ResumeLayout(False)
        Me.panOutSize.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panDirs As System.Windows.Forms.Panel
    Friend WithEvents txtOutDir As System.Windows.Forms.TextBox
    Friend WithEvents txtInDir As System.Windows.Forms.TextBox
    Friend WithEvents lblOutDir As System.Windows.Forms.Label
    Friend WithEvents lblInDir As System.Windows.Forms.Label
    Friend WithEvents btnOutDir As System.Windows.Forms.Button
    Friend WithEvents btnInDir As System.Windows.Forms.Button
    Friend WithEvents panFiletypes As System.Windows.Forms.Panel
    Friend WithEvents lblFiletypes As System.Windows.Forms.Label
    Friend WithEvents panNames As System.Windows.Forms.Panel
    Friend WithEvents panOutSize As System.Windows.Forms.Panel
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblOutputSize As System.Windows.Forms.Label
    Friend WithEvents radNone As System.Windows.Forms.RadioButton
    Friend WithEvents radPrefix As System.Windows.Forms.RadioButton
    Friend WithEvents radSuffix As System.Windows.Forms.RadioButton
    Friend WithEvents txtNameAdj As System.Windows.Forms.TextBox
    Friend WithEvents lblNameAdjustments As System.Windows.Forms.Label
    Friend WithEvents cbTif As System.Windows.Forms.CheckBox
    Friend WithEvents cbGif As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmp As System.Windows.Forms.CheckBox
    Friend WithEvents cbPng As System.Windows.Forms.CheckBox
    Friend WithEvents cbJpg As System.Windows.Forms.CheckBox
    Friend WithEvents cbAll As System.Windows.Forms.CheckBox
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
