<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow2SelectPressureLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow2SelectPressureLabel))
        Me.btnNeutralPressure = New System.Windows.Forms.Button()
        Me.btnPositivePressure = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnNeutralPressure
        '
        Me.btnNeutralPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNeutralPressure.Location = New System.Drawing.Point(25, 26)
        Me.btnNeutralPressure.Name = "btnNeutralPressure"
        Me.btnNeutralPressure.Size = New System.Drawing.Size(119, 23)
        Me.btnNeutralPressure.TabIndex = 0
        Me.btnNeutralPressure.Text = "Neutral Pressure"
        Me.btnNeutralPressure.UseVisualStyleBackColor = True
        '
        'btnPositivePressure
        '
        Me.btnPositivePressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPositivePressure.Location = New System.Drawing.Point(170, 26)
        Me.btnPositivePressure.Name = "btnPositivePressure"
        Me.btnPositivePressure.Size = New System.Drawing.Size(119, 23)
        Me.btnPositivePressure.TabIndex = 1
        Me.btnPositivePressure.Text = "Positive Pressure"
        Me.btnPositivePressure.UseVisualStyleBackColor = True
        '
        'DoorRow2SelectPressureLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(319, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPositivePressure)
        Me.Controls.Add(Me.btnNeutralPressure)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow2SelectPressureLabel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#2 - Neutral/Positive Pressure"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNeutralPressure As System.Windows.Forms.Button
    Friend WithEvents btnPositivePressure As System.Windows.Forms.Button
End Class
