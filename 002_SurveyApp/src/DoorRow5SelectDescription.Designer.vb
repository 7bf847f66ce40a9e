<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow5SelectDescription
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow5SelectDescription))
        Me.btnThresholdRepair = New System.Windows.Forms.Button
        Me.btnDoorButtomRepair = New System.Windows.Forms.Button
        Me.btnReplace = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnThresholdRepair
        '
        Me.btnThresholdRepair.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnThresholdRepair.Location = New System.Drawing.Point(162, 10)
        Me.btnThresholdRepair.Name = "btnThresholdRepair"
        Me.btnThresholdRepair.Size = New System.Drawing.Size(75, 23)
        Me.btnThresholdRepair.TabIndex = 9
        Me.btnThresholdRepair.Tag = "Threshold"
        Me.btnThresholdRepair.Text = "Threshold"
        Me.btnThresholdRepair.UseVisualStyleBackColor = True
        '
        'btnDoorButtomRepair
        '
        Me.btnDoorButtomRepair.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDoorButtomRepair.Location = New System.Drawing.Point(53, 10)
        Me.btnDoorButtomRepair.Name = "btnDoorButtomRepair"
        Me.btnDoorButtomRepair.Size = New System.Drawing.Size(75, 23)
        Me.btnDoorButtomRepair.TabIndex = 8
        Me.btnDoorButtomRepair.Tag = "Door Bottom"
        Me.btnDoorButtomRepair.Text = "Door Bottom"
        Me.btnDoorButtomRepair.UseVisualStyleBackColor = True
        '
        'btnReplace
        '
        Me.btnReplace.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnReplace.Location = New System.Drawing.Point(53, 48)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Size = New System.Drawing.Size(75, 23)
        Me.btnReplace.TabIndex = 14
        Me.btnReplace.Tag = "Replace"
        Me.btnReplace.Text = "Replace"
        Me.btnReplace.UseVisualStyleBackColor = True
        '
        'DoorRow5SelectDescription
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 83)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnReplace)
        Me.Controls.Add(Me.btnThresholdRepair)
        Me.Controls.Add(Me.btnDoorButtomRepair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow5SelectDescription"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#5 - Description"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnThresholdRepair As System.Windows.Forms.Button
    Friend WithEvents btnDoorButtomRepair As System.Windows.Forms.Button
    Friend WithEvents btnReplace As System.Windows.Forms.Button
End Class
