<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnimationSettings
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
        Me.tmrAnimator = New System.Windows.Forms.Timer(Me.components)
        Me.txtInterval = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblFrameCount = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbbHP_P = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.tbbSE_P = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.tbbNE_P = New System.Windows.Forms.Button
        Me.tbbSW_P = New System.Windows.Forms.Button
        Me.tbbN_P = New System.Windows.Forms.Button
        Me.tbbNW_P = New System.Windows.Forms.Button
        Me.tbbS_P = New System.Windows.Forms.Button
        Me.tbbW_P = New System.Windows.Forms.Button
        Me.tbbE_P = New System.Windows.Forms.Button
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.tbbHP = New System.Windows.Forms.Button
        Me.tbbSE = New System.Windows.Forms.Button
        Me.tbbNE = New System.Windows.Forms.Button
        Me.tbbSW = New System.Windows.Forms.Button
        Me.tbbNW = New System.Windows.Forms.Button
        Me.tbbW = New System.Windows.Forms.Button
        Me.tbbE = New System.Windows.Forms.Button
        Me.tbbS = New System.Windows.Forms.Button
        Me.tbbN = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrAnimator
        '
        Me.tmrAnimator.Interval = 24
        '
        'txtInterval
        '
        Me.txtInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInterval.Location = New System.Drawing.Point(99, 8)
        Me.txtInterval.Name = "txtInterval"
        Me.txtInterval.Size = New System.Drawing.Size(36, 20)
        Me.txtInterval.TabIndex = 0
        Me.txtInterval.Text = "24"
        Me.txtInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Animation Interval:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(136, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ms"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblFrameCount)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.tbbHP_P)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.tbbSE_P)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.tbbNE_P)
        Me.GroupBox1.Controls.Add(Me.tbbSW_P)
        Me.GroupBox1.Controls.Add(Me.tbbN_P)
        Me.GroupBox1.Controls.Add(Me.tbbNW_P)
        Me.GroupBox1.Controls.Add(Me.tbbS_P)
        Me.GroupBox1.Controls.Add(Me.tbbW_P)
        Me.GroupBox1.Controls.Add(Me.tbbE_P)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 208)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 366)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stack Preview"
        '
        'lblFrameCount
        '
        Me.lblFrameCount.AutoSize = True
        Me.lblFrameCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFrameCount.Location = New System.Drawing.Point(92, 320)
        Me.lblFrameCount.Name = "lblFrameCount"
        Me.lblFrameCount.Size = New System.Drawing.Size(53, 13)
        Me.lblFrameCount.TabIndex = 6
        Me.lblFrameCount.Text = "Frame #"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(29, 106)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(168, 23)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Stop Preview"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Animation Preview(click to view in full screen):"
        '
        'tbbHP_P
        '
        Me.tbbHP_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbHP_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbHP_P.Location = New System.Drawing.Point(87, 48)
        Me.tbbHP_P.Name = "tbbHP_P"
        Me.tbbHP_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbHP_P.TabIndex = 17
        Me.tbbHP_P.Text = "H"
        Me.tbbHP_P.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(123, 336)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Background Color"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tbbSE_P
        '
        Me.tbbSE_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbSE_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbSE_P.Location = New System.Drawing.Point(145, 77)
        Me.tbbSE_P.Name = "tbbSE_P"
        Me.tbbSE_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbSE_P.TabIndex = 16
        Me.tbbSE_P.Text = "S - E"
        Me.tbbSE_P.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 340)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "Show Background"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'tbbNE_P
        '
        Me.tbbNE_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbNE_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbNE_P.Location = New System.Drawing.Point(145, 19)
        Me.tbbNE_P.Name = "tbbNE_P"
        Me.tbbNE_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbNE_P.TabIndex = 15
        Me.tbbNE_P.Text = "N - E"
        Me.tbbNE_P.UseVisualStyleBackColor = False
        '
        'tbbSW_P
        '
        Me.tbbSW_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbSW_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbSW_P.Location = New System.Drawing.Point(29, 77)
        Me.tbbSW_P.Name = "tbbSW_P"
        Me.tbbSW_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbSW_P.TabIndex = 14
        Me.tbbSW_P.Text = "S - W"
        Me.tbbSW_P.UseVisualStyleBackColor = False
        '
        'tbbN_P
        '
        Me.tbbN_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbN_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbN_P.Location = New System.Drawing.Point(87, 19)
        Me.tbbN_P.Name = "tbbN_P"
        Me.tbbN_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbN_P.TabIndex = 9
        Me.tbbN_P.Text = "N"
        Me.tbbN_P.UseVisualStyleBackColor = False
        '
        'tbbNW_P
        '
        Me.tbbNW_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbNW_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbNW_P.Location = New System.Drawing.Point(29, 19)
        Me.tbbNW_P.Name = "tbbNW_P"
        Me.tbbNW_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbNW_P.TabIndex = 13
        Me.tbbNW_P.Text = "N - W"
        Me.tbbNW_P.UseVisualStyleBackColor = False
        '
        'tbbS_P
        '
        Me.tbbS_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbS_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbS_P.Location = New System.Drawing.Point(87, 77)
        Me.tbbS_P.Name = "tbbS_P"
        Me.tbbS_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbS_P.TabIndex = 10
        Me.tbbS_P.Text = "S"
        Me.tbbS_P.UseVisualStyleBackColor = False
        '
        'tbbW_P
        '
        Me.tbbW_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbW_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbW_P.Location = New System.Drawing.Point(29, 48)
        Me.tbbW_P.Name = "tbbW_P"
        Me.tbbW_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbW_P.TabIndex = 12
        Me.tbbW_P.Text = "W"
        Me.tbbW_P.UseVisualStyleBackColor = False
        '
        'tbbE_P
        '
        Me.tbbE_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbbE_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbE_P.Location = New System.Drawing.Point(145, 48)
        Me.tbbE_P.Name = "tbbE_P"
        Me.tbbE_P.Size = New System.Drawing.Size(52, 23)
        Me.tbbE_P.TabIndex = 11
        Me.tbbE_P.Text = "E"
        Me.tbbE_P.UseVisualStyleBackColor = False
        '
        'imgPreview
        '
        Me.imgPreview.BackColor = System.Drawing.Color.Gray
        Me.imgPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgPreview.Location = New System.Drawing.Point(32, 362)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(170, 163)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgPreview.TabIndex = 4
        Me.imgPreview.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.tbbHP)
        Me.GroupBox2.Controls.Add(Me.tbbSE)
        Me.GroupBox2.Controls.Add(Me.tbbNE)
        Me.GroupBox2.Controls.Add(Me.tbbSW)
        Me.GroupBox2.Controls.Add(Me.tbbNW)
        Me.GroupBox2.Controls.Add(Me.tbbW)
        Me.GroupBox2.Controls.Add(Me.tbbE)
        Me.GroupBox2.Controls.Add(Me.tbbS)
        Me.GroupBox2.Controls.Add(Me.tbbN)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 34)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(233, 168)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit Animation Stack"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(29, 139)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(169, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Reset All Stacks"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'tbbHP
        '
        Me.tbbHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbHP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbHP.Location = New System.Drawing.Point(87, 48)
        Me.tbbHP.Name = "tbbHP"
        Me.tbbHP.Size = New System.Drawing.Size(52, 23)
        Me.tbbHP.TabIndex = 8
        Me.tbbHP.Text = "H"
        Me.tbbHP.UseVisualStyleBackColor = False
        '
        'tbbSE
        '
        Me.tbbSE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbSE.Location = New System.Drawing.Point(145, 77)
        Me.tbbSE.Name = "tbbSE"
        Me.tbbSE.Size = New System.Drawing.Size(52, 23)
        Me.tbbSE.TabIndex = 7
        Me.tbbSE.Text = "S - E"
        Me.tbbSE.UseVisualStyleBackColor = False
        '
        'tbbNE
        '
        Me.tbbNE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbNE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbNE.Location = New System.Drawing.Point(145, 19)
        Me.tbbNE.Name = "tbbNE"
        Me.tbbNE.Size = New System.Drawing.Size(52, 23)
        Me.tbbNE.TabIndex = 6
        Me.tbbNE.Text = "N - E"
        Me.tbbNE.UseVisualStyleBackColor = False
        '
        'tbbSW
        '
        Me.tbbSW.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbSW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbSW.Location = New System.Drawing.Point(29, 77)
        Me.tbbSW.Name = "tbbSW"
        Me.tbbSW.Size = New System.Drawing.Size(52, 23)
        Me.tbbSW.TabIndex = 5
        Me.tbbSW.Text = "S - W"
        Me.tbbSW.UseVisualStyleBackColor = False
        '
        'tbbNW
        '
        Me.tbbNW.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbNW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbNW.Location = New System.Drawing.Point(29, 19)
        Me.tbbNW.Name = "tbbNW"
        Me.tbbNW.Size = New System.Drawing.Size(52, 23)
        Me.tbbNW.TabIndex = 4
        Me.tbbNW.Text = "N - W"
        Me.tbbNW.UseVisualStyleBackColor = False
        '
        'tbbW
        '
        Me.tbbW.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbW.Location = New System.Drawing.Point(29, 48)
        Me.tbbW.Name = "tbbW"
        Me.tbbW.Size = New System.Drawing.Size(52, 23)
        Me.tbbW.TabIndex = 3
        Me.tbbW.Text = "W"
        Me.tbbW.UseVisualStyleBackColor = False
        '
        'tbbE
        '
        Me.tbbE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbE.Location = New System.Drawing.Point(145, 48)
        Me.tbbE.Name = "tbbE"
        Me.tbbE.Size = New System.Drawing.Size(52, 23)
        Me.tbbE.TabIndex = 2
        Me.tbbE.Text = "E"
        Me.tbbE.UseVisualStyleBackColor = False
        '
        'tbbS
        '
        Me.tbbS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbS.Location = New System.Drawing.Point(87, 77)
        Me.tbbS.Name = "tbbS"
        Me.tbbS.Size = New System.Drawing.Size(52, 23)
        Me.tbbS.TabIndex = 1
        Me.tbbS.Text = "S"
        Me.tbbS.UseVisualStyleBackColor = False
        '
        'tbbN
        '
        Me.tbbN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbbN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbN.Location = New System.Drawing.Point(87, 19)
        Me.tbbN.Name = "tbbN"
        Me.tbbN.Size = New System.Drawing.Size(52, 23)
        Me.tbbN.TabIndex = 0
        Me.tbbN.Text = "N"
        Me.tbbN.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(157, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(59, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Apply"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'frmAnimationSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(241, 577)
        Me.Controls.Add(Me.imgPreview)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtInterval)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnimationSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAnimationFrames"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrAnimator As System.Windows.Forms.Timer
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents tbbSE As System.Windows.Forms.Button
    Friend WithEvents tbbNE As System.Windows.Forms.Button
    Friend WithEvents tbbSW As System.Windows.Forms.Button
    Friend WithEvents tbbNW As System.Windows.Forms.Button
    Friend WithEvents tbbW As System.Windows.Forms.Button
    Friend WithEvents tbbE As System.Windows.Forms.Button
    Friend WithEvents tbbS As System.Windows.Forms.Button
    Friend WithEvents tbbN As System.Windows.Forms.Button
    Friend WithEvents tbbHP As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbbHP_P As System.Windows.Forms.Button
    Friend WithEvents tbbSE_P As System.Windows.Forms.Button
    Friend WithEvents tbbNE_P As System.Windows.Forms.Button
    Friend WithEvents tbbSW_P As System.Windows.Forms.Button
    Friend WithEvents tbbN_P As System.Windows.Forms.Button
    Friend WithEvents tbbNW_P As System.Windows.Forms.Button
    Friend WithEvents tbbS_P As System.Windows.Forms.Button
    Friend WithEvents tbbW_P As System.Windows.Forms.Button
    Friend WithEvents tbbE_P As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents lblFrameCount As System.Windows.Forms.Label
End Class
