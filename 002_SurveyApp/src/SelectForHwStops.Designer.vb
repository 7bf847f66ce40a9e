<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectForHwStops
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectForHwStops))
        Me.btnOverHeadStop = New System.Windows.Forms.Button
        Me.btnNone = New System.Windows.Forms.Button
        Me.btnFloorStop = New System.Windows.Forms.Button
        Me.btnWallBumper = New System.Windows.Forms.Button
        Me.btnMagHoldOpens = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnOverHeadStop
        '
        Me.btnOverHeadStop.Location = New System.Drawing.Point(20, 35)
        Me.btnOverHeadStop.Name = "btnOverHeadStop"
        Me.btnOverHeadStop.Size = New System.Drawing.Size(109, 23)
        Me.btnOverHeadStop.TabIndex = 7
        Me.btnOverHeadStop.Text = "Overhead Stop"
        Me.btnOverHeadStop.UseVisualStyleBackColor = True
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(260, 6)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(109, 23)
        Me.btnNone.TabIndex = 6
        Me.btnNone.Text = "None"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnFloorStop
        '
        Me.btnFloorStop.Location = New System.Drawing.Point(140, 6)
        Me.btnFloorStop.Name = "btnFloorStop"
        Me.btnFloorStop.Size = New System.Drawing.Size(109, 23)
        Me.btnFloorStop.TabIndex = 5
        Me.btnFloorStop.Text = "Floor Stop"
        Me.btnFloorStop.UseVisualStyleBackColor = True
        '
        'btnWallBumper
        '
        Me.btnWallBumper.Location = New System.Drawing.Point(20, 6)
        Me.btnWallBumper.Name = "btnWallBumper"
        Me.btnWallBumper.Size = New System.Drawing.Size(109, 23)
        Me.btnWallBumper.TabIndex = 4
        Me.btnWallBumper.Text = "Wall Bumper"
        Me.btnWallBumper.UseVisualStyleBackColor = True
        '
        'btnMagHoldOpens
        '
        Me.btnMagHoldOpens.Location = New System.Drawing.Point(140, 35)
        Me.btnMagHoldOpens.Name = "btnMagHoldOpens"
        Me.btnMagHoldOpens.Size = New System.Drawing.Size(109, 23)
        Me.btnMagHoldOpens.TabIndex = 8
        Me.btnMagHoldOpens.Text = "Mag Hold Opens"
        Me.btnMagHoldOpens.UseVisualStyleBackColor = True
        '
        'SelectForHwStops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(387, 67)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMagHoldOpens)
        Me.Controls.Add(Me.btnOverHeadStop)
        Me.Controls.Add(Me.btnNone)
        Me.Controls.Add(Me.btnFloorStop)
        Me.Controls.Add(Me.btnWallBumper)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectForHwStops"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#5 - Hardware Stops"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOverHeadStop As System.Windows.Forms.Button
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnFloorStop As System.Windows.Forms.Button
    Friend WithEvents btnWallBumper As System.Windows.Forms.Button
    Friend WithEvents btnMagHoldOpens As System.Windows.Forms.Button
End Class
