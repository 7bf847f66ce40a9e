<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow2SelectCompliance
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
        Me.btnNonComp = New System.Windows.Forms.Button
        Me.btnComp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnNonComp
        '
        Me.btnNonComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNonComp.Location = New System.Drawing.Point(162, 25)
        Me.btnNonComp.Name = "btnNonComp"
        Me.btnNonComp.Size = New System.Drawing.Size(75, 23)
        Me.btnNonComp.TabIndex = 3
        Me.btnNonComp.Text = "Non Comp"
        Me.btnNonComp.UseVisualStyleBackColor = True
        '
        'btnComp
        '
        Me.btnComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComp.Location = New System.Drawing.Point(56, 25)
        Me.btnComp.Name = "btnComp"
        Me.btnComp.Size = New System.Drawing.Size(75, 23)
        Me.btnComp.TabIndex = 2
        Me.btnComp.Text = "Comp"
        Me.btnComp.UseVisualStyleBackColor = True
        '
        'FrameRow2SelectCompliance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNonComp)
        Me.Controls.Add(Me.btnComp)
        Me.Name = "FrameRow2SelectCompliance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#2 - Compliance"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNonComp As System.Windows.Forms.Button
    Friend WithEvents btnComp As System.Windows.Forms.Button
End Class
