<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow1SelectLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrameRow1SelectLabel))
        Me.btn20 = New System.Windows.Forms.Button()
        Me.btn30 = New System.Windows.Forms.Button()
        Me.btn45 = New System.Windows.Forms.Button()
        Me.btn180 = New System.Windows.Forms.Button()
        Me.btn90 = New System.Windows.Forms.Button()
        Me.btn60 = New System.Windows.Forms.Button()
        Me.btnNotRated = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn20
        '
        Me.btn20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn20.Location = New System.Drawing.Point(14, 7)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(75, 23)
        Me.btn20.TabIndex = 0
        Me.btn20.Tag = "20"
        Me.btn20.Text = "20"
        Me.btn20.UseVisualStyleBackColor = True
        '
        'btn30
        '
        Me.btn30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn30.Location = New System.Drawing.Point(95, 7)
        Me.btn30.Name = "btn30"
        Me.btn30.Size = New System.Drawing.Size(75, 23)
        Me.btn30.TabIndex = 1
        Me.btn30.Tag = "30"
        Me.btn30.Text = "30"
        Me.btn30.UseVisualStyleBackColor = True
        '
        'btn45
        '
        Me.btn45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn45.Location = New System.Drawing.Point(176, 7)
        Me.btn45.Name = "btn45"
        Me.btn45.Size = New System.Drawing.Size(75, 23)
        Me.btn45.TabIndex = 4
        Me.btn45.Tag = "45"
        Me.btn45.Text = "45"
        Me.btn45.UseVisualStyleBackColor = True
        '
        'btn180
        '
        Me.btn180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn180.Location = New System.Drawing.Point(95, 36)
        Me.btn180.Name = "btn180"
        Me.btn180.Size = New System.Drawing.Size(75, 23)
        Me.btn180.TabIndex = 7
        Me.btn180.Tag = "180"
        Me.btn180.Text = "180"
        Me.btn180.UseVisualStyleBackColor = True
        '
        'btn90
        '
        Me.btn90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn90.Location = New System.Drawing.Point(14, 36)
        Me.btn90.Name = "btn90"
        Me.btn90.Size = New System.Drawing.Size(75, 23)
        Me.btn90.TabIndex = 6
        Me.btn90.Tag = "90"
        Me.btn90.Text = "90"
        Me.btn90.UseVisualStyleBackColor = True
        '
        'btn60
        '
        Me.btn60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn60.Location = New System.Drawing.Point(257, 7)
        Me.btn60.Name = "btn60"
        Me.btn60.Size = New System.Drawing.Size(75, 23)
        Me.btn60.TabIndex = 5
        Me.btn60.Tag = "60"
        Me.btn60.Text = "60"
        Me.btn60.UseVisualStyleBackColor = True
        '
        'btnNotRated
        '
        Me.btnNotRated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotRated.Location = New System.Drawing.Point(176, 36)
        Me.btnNotRated.Name = "btnNotRated"
        Me.btnNotRated.Size = New System.Drawing.Size(75, 23)
        Me.btnNotRated.TabIndex = 8
        Me.btnNotRated.Tag = "N/R"
        Me.btnNotRated.Text = "N/R"
        Me.btnNotRated.UseVisualStyleBackColor = True
        '
        'FrameRow1SelectLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(345, 68)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNotRated)
        Me.Controls.Add(Me.btn180)
        Me.Controls.Add(Me.btn90)
        Me.Controls.Add(Me.btn60)
        Me.Controls.Add(Me.btn45)
        Me.Controls.Add(Me.btn30)
        Me.Controls.Add(Me.btn20)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrameRow1SelectLabel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#1 -  Label"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn20 As System.Windows.Forms.Button
    Friend WithEvents btn30 As System.Windows.Forms.Button
    Friend WithEvents btn45 As System.Windows.Forms.Button
    Friend WithEvents btn180 As System.Windows.Forms.Button
    Friend WithEvents btn90 As System.Windows.Forms.Button
    Friend WithEvents btn60 As System.Windows.Forms.Button
    Friend WithEvents btnNotRated As System.Windows.Forms.Button
End Class
