<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectForHwCompNonComp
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
        Me.btnNonComp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnComp
        '
        Me.btnComp.Name = "btnComp"
        Me.btnComp.Location = New System.Drawing.Point(12, 25)
        Me.btnComp.Size = New System.Drawing.Size(90, 30)
        Me.btnComp.Text = "Comp"
        Me.btnComp.UseVisualStyleBackColor = True
        Me.btnComp.TabIndex = 0
        '
        'btnNonComp
        '
        Me.btnNonComp.Name = "btnNonComp"
        Me.btnNonComp.Location = New System.Drawing.Point(114, 25)
        Me.btnNonComp.Size = New System.Drawing.Size(90, 30)
        Me.btnNonComp.Text = "Non Comp"
        Me.btnNonComp.UseVisualStyleBackColor = True
        Me.btnNonComp.TabIndex = 1
        '
        'SelectForHwCompNonComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(216, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNonComp)
        Me.Controls.Add(Me.btnComp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SelectForHwCompNonComp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Compliance"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnComp As System.Windows.Forms.Button
    Friend WithEvents btnNonComp As System.Windows.Forms.Button
End Class
