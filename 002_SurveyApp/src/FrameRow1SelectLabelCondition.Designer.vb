<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow1SelectLabelCondition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrameRow1SelectLabelCondition))
        Me.btnMissing = New System.Windows.Forms.Button
        Me.btnPainted = New System.Windows.Forms.Button
        Me.btnCompliant = New System.Windows.Forms.Button
        Me.btnRecert1 = New System.Windows.Forms.Button
        Me.btnRecert2 = New System.Windows.Forms.Button
        Me.btnDamaged = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnMissing
        '
        Me.btnMissing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMissing.Location = New System.Drawing.Point(113, 8)
        Me.btnMissing.Name = "btnMissing"
        Me.btnMissing.Size = New System.Drawing.Size(75, 23)
        Me.btnMissing.TabIndex = 1
        Me.btnMissing.Text = "Missing"
        Me.btnMissing.UseVisualStyleBackColor = True
        '
        'btnPainted
        '
        Me.btnPainted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPainted.Location = New System.Drawing.Point(205, 8)
        Me.btnPainted.Name = "btnPainted"
        Me.btnPainted.Size = New System.Drawing.Size(75, 23)
        Me.btnPainted.TabIndex = 2
        Me.btnPainted.Text = "Painted"
        Me.btnPainted.UseVisualStyleBackColor = True
        '
        'btnCompliant
        '
        Me.btnCompliant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompliant.Location = New System.Drawing.Point(22, 37)
        Me.btnCompliant.Name = "btnCompliant"
        Me.btnCompliant.Size = New System.Drawing.Size(75, 23)
        Me.btnCompliant.TabIndex = 3
        Me.btnCompliant.Text = "Compliant"
        Me.btnCompliant.UseVisualStyleBackColor = True
        '
        'btnRecert1
        '
        Me.btnRecert1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecert1.Location = New System.Drawing.Point(113, 37)
        Me.btnRecert1.Name = "btnRecert1"
        Me.btnRecert1.Size = New System.Drawing.Size(75, 23)
        Me.btnRecert1.TabIndex = 4
        Me.btnRecert1.Text = "Recert1"
        Me.btnRecert1.UseVisualStyleBackColor = True
        '
        'btnRecert2
        '
        Me.btnRecert2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecert2.Location = New System.Drawing.Point(205, 37)
        Me.btnRecert2.Name = "btnRecert2"
        Me.btnRecert2.Size = New System.Drawing.Size(75, 23)
        Me.btnRecert2.TabIndex = 5
        Me.btnRecert2.Text = "Recert2"
        Me.btnRecert2.UseVisualStyleBackColor = True
        '
        'btnDamaged
        '
        Me.btnDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDamaged.Location = New System.Drawing.Point(22, 8)
        Me.btnDamaged.Name = "btnDamaged"
        Me.btnDamaged.Size = New System.Drawing.Size(75, 23)
        Me.btnDamaged.TabIndex = 0
        Me.btnDamaged.Text = "Damaged"
        Me.btnDamaged.UseVisualStyleBackColor = True
        '
        'FrameRow1SelectLabelCondition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDamaged)
        Me.Controls.Add(Me.btnRecert2)
        Me.Controls.Add(Me.btnRecert1)
        Me.Controls.Add(Me.btnCompliant)
        Me.Controls.Add(Me.btnPainted)
        Me.Controls.Add(Me.btnMissing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrameRow1SelectLabelCondition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#1 -  Label Condition"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMissing As System.Windows.Forms.Button
    Friend WithEvents btnPainted As System.Windows.Forms.Button
    Friend WithEvents btnCompliant As System.Windows.Forms.Button
    Friend WithEvents btnRecert1 As System.Windows.Forms.Button
    Friend WithEvents btnRecert2 As System.Windows.Forms.Button
    Friend WithEvents btnDamaged As System.Windows.Forms.Button
End Class
