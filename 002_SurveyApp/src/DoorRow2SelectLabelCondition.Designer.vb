<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow2SelectLabelCondition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow2SelectLabelCondition))
        Me.btnRecert1 = New System.Windows.Forms.Button
        Me.btnCompliant = New System.Windows.Forms.Button
        Me.btnPainted = New System.Windows.Forms.Button
        Me.btnMissing = New System.Windows.Forms.Button
        Me.btnRecert2 = New System.Windows.Forms.Button
        Me.btnDamaged = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnRecert1
        '
        Me.btnRecert1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecert1.Location = New System.Drawing.Point(110, 39)
        Me.btnRecert1.Name = "btnRecert1"
        Me.btnRecert1.Size = New System.Drawing.Size(75, 23)
        Me.btnRecert1.TabIndex = 4
        Me.btnRecert1.Text = "Recert 1"
        Me.btnRecert1.UseVisualStyleBackColor = True
        '
        'btnCompliant
        '
        Me.btnCompliant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompliant.Location = New System.Drawing.Point(12, 39)
        Me.btnCompliant.Name = "btnCompliant"
        Me.btnCompliant.Size = New System.Drawing.Size(75, 23)
        Me.btnCompliant.TabIndex = 3
        Me.btnCompliant.Text = "Compliant"
        Me.btnCompliant.UseVisualStyleBackColor = True
        '
        'btnPainted
        '
        Me.btnPainted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPainted.Location = New System.Drawing.Point(207, 10)
        Me.btnPainted.Name = "btnPainted"
        Me.btnPainted.Size = New System.Drawing.Size(75, 23)
        Me.btnPainted.TabIndex = 2
        Me.btnPainted.Text = "Painted"
        Me.btnPainted.UseVisualStyleBackColor = True
        '
        'btnMissing
        '
        Me.btnMissing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMissing.Location = New System.Drawing.Point(110, 12)
        Me.btnMissing.Name = "btnMissing"
        Me.btnMissing.Size = New System.Drawing.Size(75, 23)
        Me.btnMissing.TabIndex = 1
        Me.btnMissing.Text = "Missing"
        Me.btnMissing.UseVisualStyleBackColor = True
        '
        'btnRecert2
        '
        Me.btnRecert2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecert2.Location = New System.Drawing.Point(207, 39)
        Me.btnRecert2.Name = "btnRecert2"
        Me.btnRecert2.Size = New System.Drawing.Size(75, 23)
        Me.btnRecert2.TabIndex = 5
        Me.btnRecert2.Text = "Recert 2"
        Me.btnRecert2.UseVisualStyleBackColor = True
        '
        'btnDamaged
        '
        Me.btnDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDamaged.Location = New System.Drawing.Point(12, 10)
        Me.btnDamaged.Name = "btnDamaged"
        Me.btnDamaged.Size = New System.Drawing.Size(75, 23)
        Me.btnDamaged.TabIndex = 0
        Me.btnDamaged.Text = "Damaged"
        Me.btnDamaged.UseVisualStyleBackColor = True
        '
        'DoorRow2SelectLabelCondition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRecert2)
        Me.Controls.Add(Me.btnDamaged)
        Me.Controls.Add(Me.btnRecert1)
        Me.Controls.Add(Me.btnCompliant)
        Me.Controls.Add(Me.btnPainted)
        Me.Controls.Add(Me.btnMissing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow2SelectLabelCondition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#2 -  Label Condition"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRecert1 As System.Windows.Forms.Button
    Friend WithEvents btnCompliant As System.Windows.Forms.Button
    Friend WithEvents btnPainted As System.Windows.Forms.Button
    Friend WithEvents btnMissing As System.Windows.Forms.Button
    Friend WithEvents btnRecert2 As System.Windows.Forms.Button
    Friend WithEvents btnDamaged As System.Windows.Forms.Button
End Class
