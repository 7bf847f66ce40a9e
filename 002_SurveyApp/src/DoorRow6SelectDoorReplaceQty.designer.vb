<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow6SelectDoorReplaceQty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow6SelectDoorReplaceQty))
        Me.btnLeaf2 = New System.Windows.Forms.Button()
        Me.btnLeaf1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnLeaf2
        '
        Me.btnLeaf2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeaf2.Location = New System.Drawing.Point(155, 28)
        Me.btnLeaf2.Name = "btnLeaf2"
        Me.btnLeaf2.Size = New System.Drawing.Size(75, 23)
        Me.btnLeaf2.TabIndex = 3
        Me.btnLeaf2.Text = "2"
        Me.btnLeaf2.UseVisualStyleBackColor = True
        '
        'btnLeaf1
        '
        Me.btnLeaf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeaf1.Location = New System.Drawing.Point(44, 28)
        Me.btnLeaf1.Name = "btnLeaf1"
        Me.btnLeaf1.Size = New System.Drawing.Size(75, 23)
        Me.btnLeaf1.TabIndex = 2
        Me.btnLeaf1.Text = "1"
        Me.btnLeaf1.UseVisualStyleBackColor = True
        '
        'DoorRow6SelectDoorReplaceQty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLeaf2)
        Me.Controls.Add(Me.btnLeaf1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow6SelectDoorReplaceQty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#7 - Select Door Replace Leaf Qty"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLeaf2 As System.Windows.Forms.Button
    Friend WithEvents btnLeaf1 As System.Windows.Forms.Button
End Class
