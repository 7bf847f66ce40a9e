<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Protection_Edit
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProtection = New System.Windows.Forms.Label
        Me.hrdProtection = New System.Windows.Forms.ComboBox
        Me.lblProtectionFinishes = New System.Windows.Forms.Label
        Me.protectionFinishes = New System.Windows.Forms.ComboBox
        Me.lblProtectionCompl = New System.Windows.Forms.Label
        Me.protectionCompl = New System.Windows.Forms.ComboBox
        Me.protectionCost = New System.Windows.Forms.TextBox
        Me.protectionLabor = New System.Windows.Forms.TextBox
        Me.dgvProtectionList = New System.Windows.Forms.DataGridView
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.dgvProtectionList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.lblProtection.AutoSize = True
        Me.lblProtection.Location = New System.Drawing.Point(14, 30)
        Me.lblProtection.Name = "lblProtection"
        Me.lblProtection.TabIndex = 0
        Me.lblProtection.Text = "Protection"
        Me.hrdProtection.Location = New System.Drawing.Point(104, 26)
        Me.hrdProtection.Name = "hrdProtection"
        Me.hrdProtection.Size = New System.Drawing.Size(180, 21)
        Me.hrdProtection.TabIndex = 1
        Me.lblProtectionFinishes.AutoSize = True
        Me.lblProtectionFinishes.Location = New System.Drawing.Point(288, 31)
        Me.lblProtectionFinishes.Name = "lblProtectionFinishes"
        Me.lblProtectionFinishes.TabIndex = 2
        Me.lblProtectionFinishes.Text = "Finishes"
        Me.protectionFinishes.Location = New System.Drawing.Point(345, 27)
        Me.protectionFinishes.Name = "protectionFinishes"
        Me.protectionFinishes.Size = New System.Drawing.Size(226, 21)
        Me.protectionFinishes.TabIndex = 3
        Me.lblProtectionCompl.AutoSize = True
        Me.lblProtectionCompl.Location = New System.Drawing.Point(575, 31)
        Me.lblProtectionCompl.Name = "lblProtectionCompl"
        Me.lblProtectionCompl.TabIndex = 4
        Me.lblProtectionCompl.Text = "Comp"
        Me.protectionCompl.Location = New System.Drawing.Point(618, 27)
        Me.protectionCompl.Name = "protectionCompl"
        Me.protectionCompl.Size = New System.Drawing.Size(111, 21)
        Me.protectionCompl.TabIndex = 5
        Me.protectionCompl.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.protectionCost.Location = New System.Drawing.Point(744, 28)
        Me.protectionCost.Name = "protectionCost"
        Me.protectionCost.Size = New System.Drawing.Size(49, 20)
        Me.protectionCost.TabIndex = 6
        Me.protectionLabor.Location = New System.Drawing.Point(799, 28)
        Me.protectionLabor.Name = "protectionLabor"
        Me.protectionLabor.Size = New System.Drawing.Size(49, 20)
        Me.protectionLabor.TabIndex = 7
        Me.dgvProtectionList.Location = New System.Drawing.Point(116, 74)
        Me.dgvProtectionList.Name = "dgvProtectionList"
        Me.dgvProtectionList.Size = New System.Drawing.Size(734, 180)
        Me.dgvProtectionList.TabIndex = 8
        Me.dgvProtectionList.AllowUserToAddRows = False
        Me.dgvProtectionList.ReadOnly = True
        Me.dgvProtectionList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.btnSave.Location = New System.Drawing.Point(349, 280)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Add New"
        Me.btnUpdate.Location = New System.Drawing.Point(430, 280)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 10
        Me.btnUpdate.Text = "Update"
        Me.btnDelete.Location = New System.Drawing.Point(511, 280)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Delete"
        Me.btnClose.Location = New System.Drawing.Point(592, 280)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(940, 320)
        Me.Controls.Add(Me.lblProtection)
        Me.Controls.Add(Me.hrdProtection)
        Me.Controls.Add(Me.lblProtectionFinishes)
        Me.Controls.Add(Me.protectionFinishes)
        Me.Controls.Add(Me.lblProtectionCompl)
        Me.Controls.Add(Me.protectionCompl)
        Me.Controls.Add(Me.protectionCost)
        Me.Controls.Add(Me.protectionLabor)
        Me.Controls.Add(Me.dgvProtectionList)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "Protection_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Protection"
        CType(Me.dgvProtectionList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lblProtection As System.Windows.Forms.Label
    Friend WithEvents hrdProtection As System.Windows.Forms.ComboBox
    Friend WithEvents lblProtectionFinishes As System.Windows.Forms.Label
    Friend WithEvents protectionFinishes As System.Windows.Forms.ComboBox
    Friend WithEvents lblProtectionCompl As System.Windows.Forms.Label
    Friend WithEvents protectionCompl As System.Windows.Forms.ComboBox
    Friend WithEvents protectionCost As System.Windows.Forms.TextBox
    Friend WithEvents protectionLabor As System.Windows.Forms.TextBox
    Friend WithEvents dgvProtectionList As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
