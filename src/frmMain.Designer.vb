<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtStats = New System.Windows.Forms.TextBox()
        Me.grpSize = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.tbbGo = New System.Windows.Forms.Button()
        Me.grpLoc = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txtY = New System.Windows.Forms.TextBox()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpSize.SuspendLayout()
        Me.grpLoc.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtStats
        '
        Me.txtStats.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtStats.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtStats.Location = New System.Drawing.Point(0, 202)
        Me.txtStats.Name = "txtStats"
        Me.txtStats.ReadOnly = True
        Me.txtStats.Size = New System.Drawing.Size(210, 20)
        Me.txtStats.TabIndex = 6
        Me.txtStats.Text = "The System Is Waiting For Your Choice"
        Me.txtStats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpSize
        '
        Me.grpSize.Controls.Add(Me.Button3)
        Me.grpSize.Controls.Add(Me.Button4)
        Me.grpSize.Controls.Add(Me.Button2)
        Me.grpSize.Controls.Add(Me.Button1)
        Me.grpSize.Controls.Add(Me.txtHeight)
        Me.grpSize.Controls.Add(Me.txtWidth)
        Me.grpSize.Controls.Add(Me.lblHeight)
        Me.grpSize.Controls.Add(Me.lblWidth)
        Me.grpSize.Location = New System.Drawing.Point(12, 2)
        Me.grpSize.Name = "grpSize"
        Me.grpSize.Size = New System.Drawing.Size(185, 77)
        Me.grpSize.TabIndex = 5
        Me.grpSize.TabStop = False
        Me.grpSize.Text = "World Size:"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(161, 46)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(18, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(137, 46)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(18, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "<"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(161, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(18, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(137, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(18, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtHeight
        '
        Me.txtHeight.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtHeight.Location = New System.Drawing.Point(35, 48)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.ReadOnly = True
        Me.txtHeight.Size = New System.Drawing.Size(96, 20)
        Me.txtHeight.TabIndex = 6
        Me.txtHeight.Text = "5000"
        '
        'txtWidth
        '
        Me.txtWidth.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtWidth.Location = New System.Drawing.Point(35, 21)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.ReadOnly = True
        Me.txtWidth.Size = New System.Drawing.Size(96, 20)
        Me.txtWidth.TabIndex = 5
        Me.txtWidth.Text = "5000"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHeight.Location = New System.Drawing.Point(6, 51)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(20, 13)
        Me.lblHeight.TabIndex = 4
        Me.lblHeight.Text = "H:"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblWidth.Location = New System.Drawing.Point(6, 24)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(23, 13)
        Me.lblWidth.TabIndex = 3
        Me.lblWidth.Text = "W:"
        '
        'tbbGo
        '
        Me.tbbGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbbGo.Location = New System.Drawing.Point(63, 170)
        Me.tbbGo.Name = "tbbGo"
        Me.tbbGo.Size = New System.Drawing.Size(77, 23)
        Me.tbbGo.TabIndex = 10
        Me.tbbGo.Text = "Next"
        Me.tbbGo.UseVisualStyleBackColor = True
        '
        'grpLoc
        '
        Me.grpLoc.Controls.Add(Me.Button5)
        Me.grpLoc.Controls.Add(Me.Button6)
        Me.grpLoc.Controls.Add(Me.Button7)
        Me.grpLoc.Controls.Add(Me.Button8)
        Me.grpLoc.Controls.Add(Me.txtY)
        Me.grpLoc.Controls.Add(Me.txtX)
        Me.grpLoc.Controls.Add(Me.Label1)
        Me.grpLoc.Controls.Add(Me.Label2)
        Me.grpLoc.Location = New System.Drawing.Point(13, 85)
        Me.grpLoc.Name = "grpLoc"
        Me.grpLoc.Size = New System.Drawing.Size(185, 77)
        Me.grpLoc.TabIndex = 10
        Me.grpLoc.TabStop = False
        Me.grpLoc.Text = "World Location:"
        Me.grpLoc.Visible = False
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(161, 46)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(18, 23)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(137, 46)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(18, 23)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "<"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(161, 19)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(18, 23)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = ">"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(137, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(18, 23)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "<"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'txtY
        '
        Me.txtY.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtY.Location = New System.Drawing.Point(35, 48)
        Me.txtY.Name = "txtY"
        Me.txtY.ReadOnly = True
        Me.txtY.Size = New System.Drawing.Size(96, 20)
        Me.txtY.TabIndex = 6
        Me.txtY.Text = "-40"
        '
        'txtX
        '
        Me.txtX.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtX.Location = New System.Drawing.Point(35, 21)
        Me.txtX.Name = "txtX"
        Me.txtX.ReadOnly = True
        Me.txtX.Size = New System.Drawing.Size(96, 20)
        Me.txtX.TabIndex = 5
        Me.txtX.Text = "-40"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Y:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "X:"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(210, 222)
        Me.Controls.Add(Me.tbbGo)
        Me.Controls.Add(Me.txtStats)
        Me.Controls.Add(Me.grpLoc)
        Me.Controls.Add(Me.grpSize)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game World Settings"
        Me.grpSize.ResumeLayout(False)
        Me.grpSize.PerformLayout()
        Me.grpLoc.ResumeLayout(False)
        Me.grpLoc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStats As System.Windows.Forms.TextBox
    Friend WithEvents grpSize As System.Windows.Forms.GroupBox
    Friend WithEvents tbbGo As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents grpLoc As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
