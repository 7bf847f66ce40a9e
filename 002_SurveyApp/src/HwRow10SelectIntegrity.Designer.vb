<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HwRow10SelectIntegrity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HwRow10SelectIntegrity))
        Me.btnComp = New System.Windows.Forms.Button
        Me.btnMissing = New System.Windows.Forms.Button
        Me.btnDamaged = New System.Windows.Forms.Button
        Me.btnNA = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnComp
        '
        Me.btnComp.Location = New System.Drawing.Point(202, 26)
        Me.btnComp.Name = "btnComp"
        Me.btnComp.Size = New System.Drawing.Size(75, 23)
        Me.btnComp.TabIndex = 3
        Me.btnComp.Tag = "Comp"
        Me.btnComp.Text = "Comp"
        Me.btnComp.UseVisualStyleBackColor = True
        '
        'btnMissing
        '
        Me.btnMissing.Location = New System.Drawing.Point(110, 26)
        Me.btnMissing.Name = "btnMissing"
        Me.btnMissing.Size = New System.Drawing.Size(75, 23)
        Me.btnMissing.TabIndex = 2
        Me.btnMissing.Tag = "Missing"
        Me.btnMissing.Text = "Missing"
        Me.btnMissing.UseVisualStyleBackColor = True
        '
        'btnDamaged
        '
        Me.btnDamaged.Location = New System.Drawing.Point(18, 26)
        Me.btnDamaged.Name = "btnDamaged"
        Me.btnDamaged.Size = New System.Drawing.Size(75, 23)
        Me.btnDamaged.TabIndex = 1
        Me.btnDamaged.Tag = "Damaged"
        Me.btnDamaged.Text = "Damaged"
        Me.btnDamaged.UseVisualStyleBackColor = True
        '
        'btnNA
        '
        Me.btnNA.Location = New System.Drawing.Point(294, 26)
        Me.btnNA.Name = "btnNA"
        Me.btnNA.Size = New System.Drawing.Size(75, 23)
        Me.btnNA.TabIndex = 4
        Me.btnNA.Tag = "N/A"
        Me.btnNA.Text = "N/A"
        Me.btnNA.UseVisualStyleBackColor = True
        '
        'HwRow10SelectIntegrity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(392, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNA)
        Me.Controls.Add(Me.btnComp)
        Me.Controls.Add(Me.btnMissing)
        Me.Controls.Add(Me.btnDamaged)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HwRow10SelectIntegrity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#10 - Intumescent Seal Integrity"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnComp As System.Windows.Forms.Button
    Friend WithEvents btnMissing As System.Windows.Forms.Button
    Friend WithEvents btnDamaged As System.Windows.Forms.Button
    Friend WithEvents btnNA As System.Windows.Forms.Button
End Class
