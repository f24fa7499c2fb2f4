<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraphicsDevice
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
            frmMain.Dispose()
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraphicsDevice))
        Me.panBackground = New System.Windows.Forms.Panel()
        Me.panSoundMarker = New System.Windows.Forms.Panel()
        Me.panPointer = New System.Windows.Forms.Panel()
        Me.panStartingPoint = New System.Windows.Forms.Panel()
        Me.imgBackground = New System.Windows.Forms.PictureBox()
        Me.panSouth = New System.Windows.Forms.Panel()
        Me.panNorth = New System.Windows.Forms.Panel()
        Me.panEast = New System.Windows.Forms.Panel()
        Me.panWest = New System.Windows.Forms.Panel()
        Me.tmrWorldMove = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGraphInv = New System.Windows.Forms.Timer(Me.components)
        Me.tmrObjMove = New System.Windows.Forms.Timer(Me.components)
        Me.panBackground.SuspendLayout()
        CType(Me.imgBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBackground
        '
        Me.panBackground.BackColor = System.Drawing.Color.Black
        Me.panBackground.Controls.Add(Me.panSoundMarker)
        Me.panBackground.Controls.Add(Me.panPointer)
        Me.panBackground.Controls.Add(Me.panStartingPoint)
        Me.panBackground.Controls.Add(Me.imgBackground)
        Me.panBackground.Cursor = System.Windows.Forms.Cursors.Cross
        Me.panBackground.Location = New System.Drawing.Point(12, 12)
        Me.panBackground.Name = "panBackground"
        Me.panBackground.Size = New System.Drawing.Size(213, 100)
        Me.panBackground.TabIndex = 0
        '
        'panSoundMarker
        '
        Me.panSoundMarker.BackColor = System.Drawing.Color.Black
        Me.panSoundMarker.Location = New System.Drawing.Point(89, 3)
        Me.panSoundMarker.Name = "panSoundMarker"
        Me.panSoundMarker.Size = New System.Drawing.Size(37, 34)
        Me.panSoundMarker.TabIndex = 3
        '
        'panPointer
        '
        Me.panPointer.BackColor = System.Drawing.Color.Black
        Me.panPointer.Location = New System.Drawing.Point(46, 3)
        Me.panPointer.Name = "panPointer"
        Me.panPointer.Size = New System.Drawing.Size(37, 34)
        Me.panPointer.TabIndex = 1
        '
        'panStartingPoint
        '
        Me.panStartingPoint.BackColor = System.Drawing.Color.Black
        Me.panStartingPoint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.panStartingPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panStartingPoint.Location = New System.Drawing.Point(3, 3)
        Me.panStartingPoint.Name = "panStartingPoint"
        Me.panStartingPoint.Size = New System.Drawing.Size(37, 34)
        Me.panStartingPoint.TabIndex = 0
        '
        'imgBackground
        '
        Me.imgBackground.BackColor = System.Drawing.Color.Black
        Me.imgBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgBackground.Location = New System.Drawing.Point(0, 0)
        Me.imgBackground.Name = "imgBackground"
        Me.imgBackground.Size = New System.Drawing.Size(213, 100)
        Me.imgBackground.TabIndex = 2
        Me.imgBackground.TabStop = False
        '
        'panSouth
        '
        Me.panSouth.BackColor = System.Drawing.Color.Black
        Me.panSouth.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.panSouth.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panSouth.Location = New System.Drawing.Point(0, 119)
        Me.panSouth.Name = "panSouth"
        Me.panSouth.Size = New System.Drawing.Size(236, 5)
        Me.panSouth.TabIndex = 1
        '
        'panNorth
        '
        Me.panNorth.BackColor = System.Drawing.Color.Black
        Me.panNorth.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.panNorth.Dock = System.Windows.Forms.DockStyle.Top
        Me.panNorth.Location = New System.Drawing.Point(0, 0)
        Me.panNorth.Name = "panNorth"
        Me.panNorth.Size = New System.Drawing.Size(236, 5)
        Me.panNorth.TabIndex = 2
        '
        'panEast
        '
        Me.panEast.BackColor = System.Drawing.Color.Black
        Me.panEast.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.panEast.Dock = System.Windows.Forms.DockStyle.Right
        Me.panEast.Location = New System.Drawing.Point(231, 5)
        Me.panEast.Name = "panEast"
        Me.panEast.Size = New System.Drawing.Size(5, 114)
        Me.panEast.TabIndex = 3
        '
        'panWest
        '
        Me.panWest.BackColor = System.Drawing.Color.Black
        Me.panWest.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.panWest.Dock = System.Windows.Forms.DockStyle.Left
        Me.panWest.Location = New System.Drawing.Point(0, 5)
        Me.panWest.Name = "panWest"
        Me.panWest.Size = New System.Drawing.Size(5, 114)
        Me.panWest.TabIndex = 4
        '
        'tmrWorldMove
        '
        Me.tmrWorldMove.Interval = 24
        '
        'tmrGraphInv
        '
        Me.tmrGraphInv.Enabled = True
        Me.tmrGraphInv.Interval = 24
        '
        'tmrObjMove
        '
        Me.tmrObjMove.Interval = 1
        '
        'frmGraphicsDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(236, 124)
        Me.Controls.Add(Me.panWest)
        Me.Controls.Add(Me.panEast)
        Me.Controls.Add(Me.panNorth)
        Me.Controls.Add(Me.panSouth)
        Me.Controls.Add(Me.panBackground)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraphicsDevice"
        Me.Text = "TelroTia® Rust™ Engine"
        Me.panBackground.ResumeLayout(False)
        CType(Me.imgBackground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panBackground As System.Windows.Forms.Panel
    Friend WithEvents panPointer As System.Windows.Forms.Panel
    Friend WithEvents panStartingPoint As System.Windows.Forms.Panel
    Friend WithEvents panSouth As System.Windows.Forms.Panel
    Friend WithEvents panNorth As System.Windows.Forms.Panel
    Friend WithEvents panEast As System.Windows.Forms.Panel
    Friend WithEvents panWest As System.Windows.Forms.Panel
    Friend WithEvents tmrWorldMove As System.Windows.Forms.Timer
    Friend WithEvents imgBackground As System.Windows.Forms.PictureBox
    Friend WithEvents tmrGraphInv As System.Windows.Forms.Timer
    Friend WithEvents tmrObjMove As System.Windows.Forms.Timer
    Friend WithEvents panSoundMarker As System.Windows.Forms.Panel

End Class
