<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectProtectionLabelQty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectProtectionLabelQty))
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn20 = New System.Windows.Forms.Button
        Me.btn19 = New System.Windows.Forms.Button
        Me.btn18 = New System.Windows.Forms.Button
        Me.btn17 = New System.Windows.Forms.Button
        Me.btn16 = New System.Windows.Forms.Button
        Me.btn15 = New System.Windows.Forms.Button
        Me.btn14 = New System.Windows.Forms.Button
        Me.btn13 = New System.Windows.Forms.Button
        Me.btn12 = New System.Windows.Forms.Button
        Me.btn11 = New System.Windows.Forms.Button
        Me.btn10 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(20, 11)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(27, 23)
        Me.btn1.TabIndex = 0
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(53, 11)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(27, 23)
        Me.btn2.TabIndex = 1
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn20
        '
        Me.btn20.Location = New System.Drawing.Point(294, 41)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(27, 23)
        Me.btn20.TabIndex = 19
        Me.btn20.Tag = "20"
        Me.btn20.Text = "20"
        Me.btn20.UseVisualStyleBackColor = True
        '
        'btn19
        '
        Me.btn19.Location = New System.Drawing.Point(264, 40)
        Me.btn19.Name = "btn19"
        Me.btn19.Size = New System.Drawing.Size(27, 23)
        Me.btn19.TabIndex = 18
        Me.btn19.Tag = "19"
        Me.btn19.Text = "19"
        Me.btn19.UseVisualStyleBackColor = True
        '
        'btn18
        '
        Me.btn18.Location = New System.Drawing.Point(234, 41)
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(27, 23)
        Me.btn18.TabIndex = 17
        Me.btn18.Tag = "18"
        Me.btn18.Text = "18"
        Me.btn18.UseVisualStyleBackColor = True
        '
        'btn17
        '
        Me.btn17.Location = New System.Drawing.Point(204, 40)
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(27, 23)
        Me.btn17.TabIndex = 16
        Me.btn17.Tag = "17"
        Me.btn17.Text = "17"
        Me.btn17.UseVisualStyleBackColor = True
        '
        'btn16
        '
        Me.btn16.Location = New System.Drawing.Point(174, 40)
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(27, 23)
        Me.btn16.TabIndex = 15
        Me.btn16.Tag = "16"
        Me.btn16.Text = "16"
        Me.btn16.UseVisualStyleBackColor = True
        '
        'btn15
        '
        Me.btn15.Location = New System.Drawing.Point(144, 40)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(27, 23)
        Me.btn15.TabIndex = 14
        Me.btn15.Tag = "15"
        Me.btn15.Text = "15"
        Me.btn15.UseVisualStyleBackColor = True
        '
        'btn14
        '
        Me.btn14.Location = New System.Drawing.Point(114, 40)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(27, 23)
        Me.btn14.TabIndex = 13
        Me.btn14.Tag = "14"
        Me.btn14.Text = "14"
        Me.btn14.UseVisualStyleBackColor = True
        '
        'btn13
        '
        Me.btn13.Location = New System.Drawing.Point(84, 41)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(27, 23)
        Me.btn13.TabIndex = 12
        Me.btn13.Tag = "13"
        Me.btn13.Text = "13"
        Me.btn13.UseVisualStyleBackColor = True
        '
        'btn12
        '
        Me.btn12.Location = New System.Drawing.Point(53, 40)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(27, 23)
        Me.btn12.TabIndex = 11
        Me.btn12.Tag = "12"
        Me.btn12.Text = "12"
        Me.btn12.UseVisualStyleBackColor = True
        '
        'btn11
        '
        Me.btn11.Location = New System.Drawing.Point(20, 41)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(27, 23)
        Me.btn11.TabIndex = 10
        Me.btn11.Tag = "11"
        Me.btn11.Text = "11"
        Me.btn11.UseVisualStyleBackColor = True
        '
        'btn10
        '
        Me.btn10.Location = New System.Drawing.Point(294, 12)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(27, 23)
        Me.btn10.TabIndex = 9
        Me.btn10.Tag = "10"
        Me.btn10.Text = "10"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Location = New System.Drawing.Point(264, 12)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(27, 23)
        Me.btn9.TabIndex = 8
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(234, 12)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(27, 23)
        Me.btn8.TabIndex = 7
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(204, 12)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(27, 23)
        Me.btn7.TabIndex = 6
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(174, 12)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(27, 23)
        Me.btn6.TabIndex = 5
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(144, 12)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(27, 23)
        Me.btn5.TabIndex = 4
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(114, 12)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(27, 23)
        Me.btn4.TabIndex = 3
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(84, 12)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(27, 23)
        Me.btn3.TabIndex = 2
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'SelectProtectionLabelQty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(344, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn20)
        Me.Controls.Add(Me.btn19)
        Me.Controls.Add(Me.btn18)
        Me.Controls.Add(Me.btn17)
        Me.Controls.Add(Me.btn16)
        Me.Controls.Add(Me.btn15)
        Me.Controls.Add(Me.btn14)
        Me.Controls.Add(Me.btn13)
        Me.Controls.Add(Me.btn12)
        Me.Controls.Add(Me.btn11)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectProtectionLabelQty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#8 - Protection Item Qty"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn20 As System.Windows.Forms.Button
    Friend WithEvents btn19 As System.Windows.Forms.Button
    Friend WithEvents btn18 As System.Windows.Forms.Button
    Friend WithEvents btn17 As System.Windows.Forms.Button
    Friend WithEvents btn16 As System.Windows.Forms.Button
    Friend WithEvents btn15 As System.Windows.Forms.Button
    Friend WithEvents btn14 As System.Windows.Forms.Button
    Friend WithEvents btn13 As System.Windows.Forms.Button
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents btn11 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
End Class
