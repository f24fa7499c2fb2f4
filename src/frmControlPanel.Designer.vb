<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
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
            frmGraphicsDevice.Dispose()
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblIMP = New System.Windows.Forms.Label
        Me.chkSmoothFog = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.chkPerspective = New System.Windows.Forms.CheckBox
        Me.chkSorted = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblDel = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblSpace = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblE = New System.Windows.Forms.Label
        Me.lblAutoMove = New System.Windows.Forms.Label
        Me.lblW = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblHBD = New System.Windows.Forms.Label
        Me.lblCtrl = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.lblShift = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.lblBC_VAL = New System.Windows.Forms.Label
        Me.lblBodyCount = New System.Windows.Forms.Label
        Me.lblIndex = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkAnimated = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblCDT = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblHeight = New System.Windows.Forms.Label
        Me.lblWidth = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tmrChangeVal = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUsrManualCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClrChange = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFL = New System.Windows.Forms.OpenFileDialog
        Me.Button3 = New System.Windows.Forms.Button
        Me.rbtErase = New System.Windows.Forms.RadioButton
        Me.rbtCreate = New System.Windows.Forms.RadioButton
        Me.rbtRect = New System.Windows.Forms.RadioButton
        Me.rbtFree = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblC = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblImpShow = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(628, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(599, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "_"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lblIMP)
        Me.GroupBox1.Controls.Add(Me.chkSmoothFog)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.chkPerspective)
        Me.GroupBox1.Controls.Add(Me.chkSorted)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.lblDel)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblSpace)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.lblE)
        Me.GroupBox1.Controls.Add(Me.lblAutoMove)
        Me.GroupBox1.Controls.Add(Me.lblW)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblHBD)
        Me.GroupBox1.Controls.Add(Me.lblCtrl)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.lblShift)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.lblBC_VAL)
        Me.GroupBox1.Controls.Add(Me.lblBodyCount)
        Me.GroupBox1.Controls.Add(Me.lblIndex)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(654, 137)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Control Panel"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(326, 114)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 15)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = ">"
        '
        'lblIMP
        '
        Me.lblIMP.AutoSize = True
        Me.lblIMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIMP.Location = New System.Drawing.Point(344, 114)
        Me.lblIMP.Name = "lblIMP"
        Me.lblIMP.Size = New System.Drawing.Size(92, 15)
        Me.lblIMP.TabIndex = 39
        Me.lblIMP.Text = "Impassable Brush"
        '
        'chkSmoothFog
        '
        Me.chkSmoothFog.AutoSize = True
        Me.chkSmoothFog.Checked = True
        Me.chkSmoothFog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmoothFog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSmoothFog.Location = New System.Drawing.Point(8, 113)
        Me.chkSmoothFog.Name = "chkSmoothFog"
        Me.chkSmoothFog.Size = New System.Drawing.Size(100, 17)
        Me.chkSmoothFog.TabIndex = 37
        Me.chkSmoothFog.Text = "Smooth Fogging"
        Me.chkSmoothFog.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(181, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 15)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "r"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(117, 94)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 15)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "Add Sound"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPerspective
        '
        Me.chkPerspective.AutoSize = True
        Me.chkPerspective.Checked = True
        Me.chkPerspective.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerspective.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPerspective.Location = New System.Drawing.Point(195, 113)
        Me.chkPerspective.Name = "chkPerspective"
        Me.chkPerspective.Size = New System.Drawing.Size(132, 17)
        Me.chkPerspective.TabIndex = 34
        Me.chkPerspective.Text = "Draw With Perspective"
        Me.chkPerspective.UseVisualStyleBackColor = True
        '
        'chkSorted
        '
        Me.chkSorted.AutoSize = True
        Me.chkSorted.Checked = True
        Me.chkSorted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSorted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSorted.Location = New System.Drawing.Point(109, 113)
        Me.chkSorted.Name = "chkSorted"
        Me.chkSorted.Size = New System.Drawing.Size(82, 17)
        Me.chkSorted.TabIndex = 33
        Me.chkSorted.Text = "Draw Sorted"
        Me.chkSorted.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(293, 94)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 15)
        Me.Label24.TabIndex = 32
        Me.Label24.Text = "r"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDel
        '
        Me.lblDel.AutoSize = True
        Me.lblDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDel.Location = New System.Drawing.Point(575, 114)
        Me.lblDel.Name = "lblDel"
        Me.lblDel.Size = New System.Drawing.Size(25, 15)
        Me.lblDel.TabIndex = 16
        Me.lblDel.Text = "Del"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(200, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 15)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Change Graphics"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(202, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = ">"
        '
        'lblSpace
        '
        Me.lblSpace.AutoSize = True
        Me.lblSpace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSpace.Location = New System.Drawing.Point(511, 114)
        Me.lblSpace.Name = "lblSpace"
        Me.lblSpace.Size = New System.Drawing.Size(59, 15)
        Me.lblSpace.TabIndex = 15
        Me.lblSpace.Text = "Space Bar"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(117, 70)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 15)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = ">"
        '
        'lblE
        '
        Me.lblE.AutoSize = True
        Me.lblE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblE.Location = New System.Drawing.Point(630, 114)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(16, 15)
        Me.lblE.TabIndex = 14
        Me.lblE.Text = "E"
        '
        'lblAutoMove
        '
        Me.lblAutoMove.AutoSize = True
        Me.lblAutoMove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAutoMove.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAutoMove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAutoMove.Location = New System.Drawing.Point(135, 70)
        Me.lblAutoMove.Name = "lblAutoMove"
        Me.lblAutoMove.Size = New System.Drawing.Size(61, 15)
        Me.lblAutoMove.TabIndex = 29
        Me.lblAutoMove.Text = "Auto Move"
        '
        'lblW
        '
        Me.lblW.AutoSize = True
        Me.lblW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblW.Location = New System.Drawing.Point(605, 114)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(20, 15)
        Me.lblW.TabIndex = 13
        Me.lblW.Text = "W"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Location = New System.Drawing.Point(220, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Select By Size"
        '
        'lblHBD
        '
        Me.lblHBD.AutoSize = True
        Me.lblHBD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHBD.Location = New System.Drawing.Point(4, 96)
        Me.lblHBD.Name = "lblHBD"
        Me.lblHBD.Size = New System.Drawing.Size(73, 13)
        Me.lblHBD.TabIndex = 17
        Me.lblHBD.Text = "HBD size: x"
        '
        'lblCtrl
        '
        Me.lblCtrl.AutoSize = True
        Me.lblCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCtrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCtrl.Location = New System.Drawing.Point(482, 114)
        Me.lblCtrl.Name = "lblCtrl"
        Me.lblCtrl.Size = New System.Drawing.Size(24, 15)
        Me.lblCtrl.TabIndex = 12
        Me.lblCtrl.Text = "Ctrl"
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(232, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(73, 23)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "Deselec&t All"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(166, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(61, 23)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "S&elect All"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'lblShift
        '
        Me.lblShift.AutoSize = True
        Me.lblShift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblShift.Location = New System.Drawing.Point(447, 114)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.Size = New System.Drawing.Size(30, 15)
        Me.lblShift.TabIndex = 11
        Me.lblShift.Text = "Shift"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(104, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(56, 23)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "&Reset"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'lblBC_VAL
        '
        Me.lblBC_VAL.AutoSize = True
        Me.lblBC_VAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBC_VAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBC_VAL.Location = New System.Drawing.Point(78, 70)
        Me.lblBC_VAL.Name = "lblBC_VAL"
        Me.lblBC_VAL.Size = New System.Drawing.Size(15, 15)
        Me.lblBC_VAL.TabIndex = 6
        Me.lblBC_VAL.Text = "0"
        '
        'lblBodyCount
        '
        Me.lblBodyCount.AutoSize = True
        Me.lblBodyCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBodyCount.Location = New System.Drawing.Point(4, 70)
        Me.lblBodyCount.Name = "lblBodyCount"
        Me.lblBodyCount.Size = New System.Drawing.Size(76, 13)
        Me.lblBodyCount.TabIndex = 5
        Me.lblBodyCount.Text = "Body Count:"
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblIndex.Location = New System.Drawing.Point(4, 51)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(40, 13)
        Me.lblIndex.TabIndex = 3
        Me.lblIndex.Text = "Cell #"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkAnimated)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblCDT)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lblSpeed)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lblHeight)
        Me.GroupBox2.Controls.Add(Me.lblWidth)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(317, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 92)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Global Object Siettings"
        '
        'chkAnimated
        '
        Me.chkAnimated.AutoSize = True
        Me.chkAnimated.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAnimated.Location = New System.Drawing.Point(122, 61)
        Me.chkAnimated.Name = "chkAnimated"
        Me.chkAnimated.Size = New System.Drawing.Size(103, 17)
        Me.chkAnimated.TabIndex = 35
        Me.chkAnimated.Text = "Spawn Animated"
        Me.chkAnimated.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(188, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Collision Detect Tolerance:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(259, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 15)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "r"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(241, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 15)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "-"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(220, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "+"
        '
        'lblCDT
        '
        Me.lblCDT.AutoSize = True
        Me.lblCDT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCDT.Location = New System.Drawing.Point(277, 34)
        Me.lblCDT.Name = "lblCDT"
        Me.lblCDT.Size = New System.Drawing.Size(15, 15)
        Me.lblCDT.TabIndex = 21
        Me.lblCDT.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(161, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "r"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(143, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 15)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "-"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(122, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 15)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "+"
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpeed.Location = New System.Drawing.Point(179, 34)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(15, 15)
        Me.lblSpeed.TabIndex = 14
        Me.lblSpeed.Text = "5"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(119, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 13)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Speed:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(74, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "r"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(74, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 15)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "r"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(56, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(35, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "+"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(56, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(35, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "+"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeight.Location = New System.Drawing.Point(92, 62)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(21, 15)
        Me.lblHeight.TabIndex = 4
        Me.lblHeight.Text = "86"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWidth.Location = New System.Drawing.Point(92, 33)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(21, 15)
        Me.lblWidth.TabIndex = 3
        Me.lblWidth.Text = "51"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "H:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "W:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Size:"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(14, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "&Spawn Object"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(541, 13)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(23, 23)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "?"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Brarora® Rust™ Engine "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrChangeVal
        '
        Me.tmrChangeVal.Interval = 50
        '
        'tmrUsrManualCheck
        '
        Me.tmrUsrManualCheck.Interval = 1
        '
        'tmrClrChange
        '
        Me.tmrClrChange.Interval = 300
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(570, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "▓"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'rbtErase
        '
        Me.rbtErase.AutoSize = True
        Me.rbtErase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtErase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rbtErase.Location = New System.Drawing.Point(8, 13)
        Me.rbtErase.Name = "rbtErase"
        Me.rbtErase.Size = New System.Drawing.Size(81, 17)
        Me.rbtErase.TabIndex = 47
        Me.rbtErase.Text = "Erase Areas"
        Me.rbtErase.UseVisualStyleBackColor = True
        '
        'rbtCreate
        '
        Me.rbtCreate.AutoSize = True
        Me.rbtCreate.Checked = True
        Me.rbtCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtCreate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rbtCreate.Location = New System.Drawing.Point(91, 13)
        Me.rbtCreate.Name = "rbtCreate"
        Me.rbtCreate.Size = New System.Drawing.Size(85, 17)
        Me.rbtCreate.TabIndex = 48
        Me.rbtCreate.TabStop = True
        Me.rbtCreate.Text = "Create Areas"
        Me.rbtCreate.UseVisualStyleBackColor = True
        '
        'rbtRect
        '
        Me.rbtRect.AutoSize = True
        Me.rbtRect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtRect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rbtRect.Location = New System.Drawing.Point(94, 13)
        Me.rbtRect.Name = "rbtRect"
        Me.rbtRect.Size = New System.Drawing.Size(82, 17)
        Me.rbtRect.TabIndex = 50
        Me.rbtRect.Text = "Rectangular"
        Me.rbtRect.UseVisualStyleBackColor = True
        '
        'rbtFree
        '
        Me.rbtFree.AutoSize = True
        Me.rbtFree.Checked = True
        Me.rbtFree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtFree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rbtFree.Location = New System.Drawing.Point(8, 13)
        Me.rbtFree.Name = "rbtFree"
        Me.rbtFree.Size = New System.Drawing.Size(74, 17)
        Me.rbtFree.TabIndex = 49
        Me.rbtFree.TabStop = True
        Me.rbtFree.Text = "Free Hand"
        Me.rbtFree.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtFree)
        Me.GroupBox3.Controls.Add(Me.rbtRect)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(182, 34)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Draw Type"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtErase)
        Me.GroupBox4.Controls.Add(Me.rbtCreate)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(201, 169)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(182, 34)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Brush Type"
        '
        'lblC
        '
        Me.lblC.AutoSize = True
        Me.lblC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblC.Location = New System.Drawing.Point(642, 182)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(16, 15)
        Me.lblC.TabIndex = 53
        Me.lblC.Text = "C"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(495, 182)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 15)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = ">"
        '
        'lblImpShow
        '
        Me.lblImpShow.AutoSize = True
        Me.lblImpShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblImpShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImpShow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImpShow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblImpShow.Location = New System.Drawing.Point(513, 182)
        Me.lblImpShow.Name = "lblImpShow"
        Me.lblImpShow.Size = New System.Drawing.Size(122, 15)
        Me.lblImpShow.TabIndex = 41
        Me.lblImpShow.Text = "Show Impassable Areas"
        '
        'frmControlPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(676, 213)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblImpShow)
        Me.Controls.Add(Me.lblC)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmControlPanel"
        Me.Opacity = 0.8
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmControlPanel"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIndex As System.Windows.Forms.Label
    Friend WithEvents lblBC_VAL As System.Windows.Forms.Label
    Friend WithEvents lblBodyCount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tmrChangeVal As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCDT As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents lblCtrl As System.Windows.Forms.Label
    Friend WithEvents lblShift As System.Windows.Forms.Label
    Friend WithEvents lblSpace As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents lblDel As System.Windows.Forms.Label
    Friend WithEvents tmrUsrManualCheck As System.Windows.Forms.Timer
    Friend WithEvents lblHBD As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tmrClrChange As System.Windows.Forms.Timer
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblAutoMove As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents OpenFL As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkSorted As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerspective As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents chkAnimated As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents chkSmoothFog As System.Windows.Forms.CheckBox
    Friend WithEvents rbtErase As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCreate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRect As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFree As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblC As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblIMP As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblImpShow As System.Windows.Forms.Label
End Class
