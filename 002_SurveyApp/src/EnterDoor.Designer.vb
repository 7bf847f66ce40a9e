<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnterDoor
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDoor = New System.Windows.Forms.Label
        Me.txtDoor = New System.Windows.Forms.TextBox
        Me.lblDoorAlpha = New System.Windows.Forms.Label
        Me.txtDoorAlpha = New System.Windows.Forms.TextBox
        Me.btnNewDoor = New System.Windows.Forms.Button
        Me.btnTypical = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDoor
        '
        Me.lblDoor.Name = "lblDoor"
        Me.lblDoor.AutoSize = True
        Me.lblDoor.Location = New System.Drawing.Point(12, 15)
        Me.lblDoor.Text = "Next Door #"
        '
        'txtDoor
        '
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.Location = New System.Drawing.Point(90, 12)
        Me.txtDoor.MaxLength = 10
        Me.txtDoor.Size = New System.Drawing.Size(80, 20)
        Me.txtDoor.TabIndex = 1
        '
        'lblDoorAlpha
        '
        Me.lblDoorAlpha.Name = "lblDoorAlpha"
        Me.lblDoorAlpha.AutoSize = True
        Me.lblDoorAlpha.Location = New System.Drawing.Point(185, 15)
        Me.lblDoorAlpha.Text = "Alpha"
        '
        'txtDoorAlpha
        '
        Me.txtDoorAlpha.Name = "txtDoorAlpha"
        Me.txtDoorAlpha.Location = New System.Drawing.Point(225, 12)
        Me.txtDoorAlpha.MaxLength = 1
        Me.txtDoorAlpha.Size = New System.Drawing.Size(30, 20)
        Me.txtDoorAlpha.TabIndex = 3
        '
        'btnNewDoor
        '
        Me.btnNewDoor.Name = "btnNewDoor"
        Me.btnNewDoor.Location = New System.Drawing.Point(12, 55)
        Me.btnNewDoor.Size = New System.Drawing.Size(95, 30)
        Me.btnNewDoor.Text = "New Door"
        Me.btnNewDoor.UseVisualStyleBackColor = True
        Me.btnNewDoor.TabIndex = 4
        '
        'btnTypical
        '
        Me.btnTypical.Name = "btnTypical"
        Me.btnTypical.Location = New System.Drawing.Point(117, 55)
        Me.btnTypical.Size = New System.Drawing.Size(95, 30)
        Me.btnTypical.Text = "Typical Door"
        Me.btnTypical.UseVisualStyleBackColor = True
        Me.btnTypical.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Location = New System.Drawing.Point(222, 55)
        Me.btnClose.Size = New System.Drawing.Size(95, 30)
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.TabIndex = 6
        '
        'EnterDoor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 115)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnTypical)
        Me.Controls.Add(Me.btnNewDoor)
        Me.Controls.Add(Me.txtDoorAlpha)
        Me.Controls.Add(Me.lblDoorAlpha)
        Me.Controls.Add(Me.txtDoor)
        Me.Controls.Add(Me.lblDoor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "EnterDoor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Next Door"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDoor As System.Windows.Forms.Label
    Friend WithEvents txtDoor As System.Windows.Forms.TextBox
    Friend WithEvents lblDoorAlpha As System.Windows.Forms.Label
    Friend WithEvents txtDoorAlpha As System.Windows.Forms.TextBox
    Friend WithEvents btnNewDoor As System.Windows.Forms.Button
    Friend WithEvents btnTypical As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
