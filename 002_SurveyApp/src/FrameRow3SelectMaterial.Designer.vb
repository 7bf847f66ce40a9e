<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow3SelectMaterial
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.flpChoices = New System.Windows.Forms.FlowLayoutPanel
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCancel.Size = New System.Drawing.Size(320, 30)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.TabIndex = 0
        '
        'flpChoices
        '
        Me.flpChoices.Name = "flpChoices"
        Me.flpChoices.AutoScroll = True
        Me.flpChoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpChoices.Padding = New System.Windows.Forms.Padding(6)
        Me.flpChoices.TabIndex = 1
        '
        'FrameRow3SelectMaterial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.flpChoices)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrameRow3SelectMaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#3 - Side Light Material"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents flpChoices As System.Windows.Forms.FlowLayoutPanel
End Class
