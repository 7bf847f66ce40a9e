<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow1SelectMaterial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrameRow1SelectMaterial))
        Me.btnAlum = New System.Windows.Forms.Button
        Me.btnHollowMetal = New System.Windows.Forms.Button
        Me.btnWood = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnAlum
        '
        Me.btnAlum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlum.Location = New System.Drawing.Point(14, 16)
        Me.btnAlum.Name = "btnAlum"
        Me.btnAlum.Size = New System.Drawing.Size(75, 23)
        Me.btnAlum.TabIndex = 0
        Me.btnAlum.Tag = "Alum"
        Me.btnAlum.Text = "Alum"
        Me.btnAlum.UseVisualStyleBackColor = True
        '
        'btnHollowMetal
        '
        Me.btnHollowMetal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHollowMetal.Location = New System.Drawing.Point(95, 16)
        Me.btnHollowMetal.Name = "btnHollowMetal"
        Me.btnHollowMetal.Size = New System.Drawing.Size(94, 23)
        Me.btnHollowMetal.TabIndex = 1
        Me.btnHollowMetal.Tag = "Hollow Metal"
        Me.btnHollowMetal.Text = "Hollow Metal"
        Me.btnHollowMetal.UseVisualStyleBackColor = True
        '
        'btnWood
        '
        Me.btnWood.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWood.Location = New System.Drawing.Point(195, 16)
        Me.btnWood.Name = "btnWood"
        Me.btnWood.Size = New System.Drawing.Size(75, 23)
        Me.btnWood.TabIndex = 4
        Me.btnWood.Tag = "Wood"
        Me.btnWood.Text = "Wood"
        Me.btnWood.UseVisualStyleBackColor = True
        '
        'FrameRow1SelectMaterial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWood)
        Me.Controls.Add(Me.btnHollowMetal)
        Me.Controls.Add(Me.btnAlum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrameRow1SelectMaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#1 -  Material"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAlum As System.Windows.Forms.Button
    Friend WithEvents btnHollowMetal As System.Windows.Forms.Button
    Friend WithEvents btnWood As System.Windows.Forms.Button
End Class
