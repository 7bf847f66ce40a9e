<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HwRow9SelectIntegrity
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
        Me.btnComp = New System.Windows.Forms.Button
        Me.btnMissing = New System.Windows.Forms.Button
        Me.btnDamaged = New System.Windows.Forms.Button
        Me.btnNA = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnComp
        '
        Me.btnComp.Name = "btnComp"
        Me.btnComp.Tag = "Comp"
        Me.btnComp.Location = New System.Drawing.Point(12, 25)
        Me.btnComp.Size = New System.Drawing.Size(90, 30)
        Me.btnComp.Text = "Comp"
        Me.btnComp.UseVisualStyleBackColor = True
        Me.btnComp.TabIndex = 0
        '
        'btnMissing
        '
        Me.btnMissing.Name = "btnMissing"
        Me.btnMissing.Tag = "Missing"
        Me.btnMissing.Location = New System.Drawing.Point(114, 25)
        Me.btnMissing.Size = New System.Drawing.Size(90, 30)
        Me.btnMissing.Text = "Missing"
        Me.btnMissing.UseVisualStyleBackColor = True
        Me.btnMissing.TabIndex = 1
        '
        'btnDamaged
        '
        Me.btnDamaged.Name = "btnDamaged"
        Me.btnDamaged.Tag = "Damaged"
        Me.btnDamaged.Location = New System.Drawing.Point(216, 25)
        Me.btnDamaged.Size = New System.Drawing.Size(90, 30)
        Me.btnDamaged.Text = "Damaged"
        Me.btnDamaged.UseVisualStyleBackColor = True
        Me.btnDamaged.TabIndex = 2
        '
        'btnNA
        '
        Me.btnNA.Name = "btnNA"
        Me.btnNA.Tag = "N/A"
        Me.btnNA.Location = New System.Drawing.Point(318, 25)
        Me.btnNA.Size = New System.Drawing.Size(90, 30)
        Me.btnNA.Text = "N/A"
        Me.btnNA.UseVisualStyleBackColor = True
        Me.btnNA.TabIndex = 3
        '
        'HwRow9SelectIntegrity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNA)
        Me.Controls.Add(Me.btnDamaged)
        Me.Controls.Add(Me.btnMissing)
        Me.Controls.Add(Me.btnComp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "HwRow9SelectIntegrity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#9 - Seal Integrity"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnComp As System.Windows.Forms.Button
    Friend WithEvents btnMissing As System.Windows.Forms.Button
    Friend WithEvents btnDamaged As System.Windows.Forms.Button
    Friend WithEvents btnNA As System.Windows.Forms.Button
End Class
