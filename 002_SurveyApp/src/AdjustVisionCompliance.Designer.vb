<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdjustVisionCompliance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdjustVisionCompliance))
        Me.btnTapeIntegrity = New System.Windows.Forms.Button
        Me.btnGlazingBead = New System.Windows.Forms.Button
        Me.btnReplaceGlass = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnTapeIntegrity
        '
        Me.btnTapeIntegrity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTapeIntegrity.Location = New System.Drawing.Point(307, 24)
        Me.btnTapeIntegrity.Name = "btnTapeIntegrity"
        Me.btnTapeIntegrity.Size = New System.Drawing.Size(121, 25)
        Me.btnTapeIntegrity.TabIndex = 5
        Me.btnTapeIntegrity.Text = "Tape Integrity"
        Me.btnTapeIntegrity.UseVisualStyleBackColor = True
        '
        'btnGlazingBead
        '
        Me.btnGlazingBead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGlazingBead.Location = New System.Drawing.Point(145, 24)
        Me.btnGlazingBead.Name = "btnGlazingBead"
        Me.btnGlazingBead.Size = New System.Drawing.Size(156, 25)
        Me.btnGlazingBead.TabIndex = 4
        Me.btnGlazingBead.Text = "Replace Assembly"
        Me.btnGlazingBead.UseVisualStyleBackColor = True
        '
        'btnReplaceGlass
        '
        Me.btnReplaceGlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplaceGlass.Location = New System.Drawing.Point(12, 24)
        Me.btnReplaceGlass.Name = "btnReplaceGlass"
        Me.btnReplaceGlass.Size = New System.Drawing.Size(127, 25)
        Me.btnReplaceGlass.TabIndex = 3
        Me.btnReplaceGlass.Text = "Replace Glass"
        Me.btnReplaceGlass.UseVisualStyleBackColor = True
        '
        'AdjustVisionCompliance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(441, 77)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnTapeIntegrity)
        Me.Controls.Add(Me.btnGlazingBead)
        Me.Controls.Add(Me.btnReplaceGlass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AdjustVisionCompliance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#3 -  Adjust Vision Compliance"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTapeIntegrity As System.Windows.Forms.Button
    Friend WithEvents btnGlazingBead As System.Windows.Forms.Button
    Friend WithEvents btnReplaceGlass As System.Windows.Forms.Button

End Class
