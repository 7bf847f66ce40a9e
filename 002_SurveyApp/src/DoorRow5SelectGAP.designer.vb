<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow5SelectGAP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow5SelectGAP))
        Me.btnOther = New System.Windows.Forms.Button
        Me.btn7_16 = New System.Windows.Forms.Button
        Me.btn3_8 = New System.Windows.Forms.Button
        Me.btn5_16 = New System.Windows.Forms.Button
        Me.btn1_4 = New System.Windows.Forms.Button
        Me.btn3_16 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnOther
        '
        Me.btnOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOther.Location = New System.Drawing.Point(201, 40)
        Me.btnOther.Name = "btnOther"
        Me.btnOther.Size = New System.Drawing.Size(75, 23)
        Me.btnOther.TabIndex = 15
        Me.btnOther.Tag = "Other"
        Me.btnOther.Text = "Other"
        Me.btnOther.UseVisualStyleBackColor = True
        '
        'btn7_16
        '
        Me.btn7_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7_16.Location = New System.Drawing.Point(109, 41)
        Me.btn7_16.Name = "btn7_16"
        Me.btn7_16.Size = New System.Drawing.Size(75, 23)
        Me.btn7_16.TabIndex = 14
        Me.btn7_16.Tag = "1-1/4"""
        Me.btn7_16.Text = "1-1/4"""
        Me.btn7_16.UseVisualStyleBackColor = True
        '
        'btn3_8
        '
        Me.btn3_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3_8.Location = New System.Drawing.Point(18, 40)
        Me.btn3_8.Name = "btn3_8"
        Me.btn3_8.Size = New System.Drawing.Size(75, 23)
        Me.btn3_8.TabIndex = 13
        Me.btn3_8.Tag = "1-1/8"""
        Me.btn3_8.Text = "1-1/8"""
        Me.btn3_8.UseVisualStyleBackColor = True
        '
        'btn5_16
        '
        Me.btn5_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5_16.Location = New System.Drawing.Point(201, 11)
        Me.btn5_16.Name = "btn5_16"
        Me.btn5_16.Size = New System.Drawing.Size(75, 23)
        Me.btn5_16.TabIndex = 12
        Me.btn5_16.Tag = "1"""
        Me.btn5_16.Text = "1"""
        Me.btn5_16.UseVisualStyleBackColor = True
        '
        'btn1_4
        '
        Me.btn1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1_4.Location = New System.Drawing.Point(109, 12)
        Me.btn1_4.Name = "btn1_4"
        Me.btn1_4.Size = New System.Drawing.Size(75, 23)
        Me.btn1_4.TabIndex = 11
        Me.btn1_4.Tag = "7/8"""
        Me.btn1_4.Text = "7/8"""
        Me.btn1_4.UseVisualStyleBackColor = True
        '
        'btn3_16
        '
        Me.btn3_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3_16.Location = New System.Drawing.Point(18, 11)
        Me.btn3_16.Name = "btn3_16"
        Me.btn3_16.Size = New System.Drawing.Size(75, 23)
        Me.btn3_16.TabIndex = 10
        Me.btn3_16.Tag = "3/4"""
        Me.btn3_16.Text = "3/4"""
        Me.btn3_16.UseVisualStyleBackColor = True
        '
        'DoorRow5SelectGAP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOther)
        Me.Controls.Add(Me.btn7_16)
        Me.Controls.Add(Me.btn3_8)
        Me.Controls.Add(Me.btn5_16)
        Me.Controls.Add(Me.btn1_4)
        Me.Controls.Add(Me.btn3_16)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow5SelectGAP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#5 - GAP"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOther As System.Windows.Forms.Button
    Friend WithEvents btn7_16 As System.Windows.Forms.Button
    Friend WithEvents btn3_8 As System.Windows.Forms.Button
    Friend WithEvents btn5_16 As System.Windows.Forms.Button
    Friend WithEvents btn1_4 As System.Windows.Forms.Button
    Friend WithEvents btn3_16 As System.Windows.Forms.Button
End Class
