<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow1SelectWidth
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow1SelectWidth))
        Me.btn7_6 = New System.Windows.Forms.Button
        Me.btn7_0 = New System.Windows.Forms.Button
        Me.btn6_10 = New System.Windows.Forms.Button
        Me.btn6_8 = New System.Windows.Forms.Button
        Me.btn9_0 = New System.Windows.Forms.Button
        Me.btn8_6 = New System.Windows.Forms.Button
        Me.btn8_0 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn7_6
        '
        Me.btn7_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7_6.Location = New System.Drawing.Point(223, 10)
        Me.btn7_6.Name = "btn7_6"
        Me.btn7_6.Size = New System.Drawing.Size(41, 23)
        Me.btn7_6.TabIndex = 8
        Me.btn7_6.Text = "7'6"""
        Me.btn7_6.UseVisualStyleBackColor = True
        '
        'btn7_0
        '
        Me.btn7_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7_0.Location = New System.Drawing.Point(161, 10)
        Me.btn7_0.Name = "btn7_0"
        Me.btn7_0.Size = New System.Drawing.Size(41, 23)
        Me.btn7_0.TabIndex = 7
        Me.btn7_0.Text = "7'0"""
        Me.btn7_0.UseVisualStyleBackColor = True
        '
        'btn6_10
        '
        Me.btn6_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6_10.Location = New System.Drawing.Point(100, 10)
        Me.btn6_10.Name = "btn6_10"
        Me.btn6_10.Size = New System.Drawing.Size(41, 23)
        Me.btn6_10.TabIndex = 6
        Me.btn6_10.Text = "6'10"""
        Me.btn6_10.UseVisualStyleBackColor = True
        '
        'btn6_8
        '
        Me.btn6_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6_8.Location = New System.Drawing.Point(38, 10)
        Me.btn6_8.Name = "btn6_8"
        Me.btn6_8.Size = New System.Drawing.Size(41, 23)
        Me.btn6_8.TabIndex = 5
        Me.btn6_8.Text = "6'8"""
        Me.btn6_8.UseVisualStyleBackColor = True
        '
        'btn9_0
        '
        Me.btn9_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9_0.Location = New System.Drawing.Point(161, 42)
        Me.btn9_0.Name = "btn9_0"
        Me.btn9_0.Size = New System.Drawing.Size(41, 23)
        Me.btn9_0.TabIndex = 11
        Me.btn9_0.Text = "9'0"""
        Me.btn9_0.UseVisualStyleBackColor = True
        '
        'btn8_6
        '
        Me.btn8_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8_6.Location = New System.Drawing.Point(100, 42)
        Me.btn8_6.Name = "btn8_6"
        Me.btn8_6.Size = New System.Drawing.Size(41, 23)
        Me.btn8_6.TabIndex = 10
        Me.btn8_6.Text = "8'6"""
        Me.btn8_6.UseVisualStyleBackColor = True
        '
        'btn8_0
        '
        Me.btn8_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8_0.Location = New System.Drawing.Point(38, 42)
        Me.btn8_0.Name = "btn8_0"
        Me.btn8_0.Size = New System.Drawing.Size(41, 23)
        Me.btn8_0.TabIndex = 9
        Me.btn8_0.Text = "8'0"""
        Me.btn8_0.UseVisualStyleBackColor = True
        '
        'DoorRow1SelectWidth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn9_0)
        Me.Controls.Add(Me.btn8_6)
        Me.Controls.Add(Me.btn8_0)
        Me.Controls.Add(Me.btn7_6)
        Me.Controls.Add(Me.btn7_0)
        Me.Controls.Add(Me.btn6_10)
        Me.Controls.Add(Me.btn6_8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow1SelectWidth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#1 - Select Height"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn7_6 As System.Windows.Forms.Button
    Friend WithEvents btn7_0 As System.Windows.Forms.Button
    Friend WithEvents btn6_10 As System.Windows.Forms.Button
    Friend WithEvents btn6_8 As System.Windows.Forms.Button
    Friend WithEvents btn9_0 As System.Windows.Forms.Button
    Friend WithEvents btn8_6 As System.Windows.Forms.Button
    Friend WithEvents btn8_0 As System.Windows.Forms.Button
End Class
