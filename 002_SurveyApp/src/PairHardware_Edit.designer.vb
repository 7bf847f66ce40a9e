<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PairHardware_Edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PairHardware_Edit))
        Me.hrdpairLabor = New System.Windows.Forms.TextBox
        Me.hrdpairCost = New System.Windows.Forms.TextBox
        Me.pairCompl = New System.Windows.Forms.ComboBox
        Me.lblPairHwCompl = New System.Windows.Forms.Label
        Me.hrdpairFinishes = New System.Windows.Forms.ComboBox
        Me.lblPairHwFinishes = New System.Windows.Forms.Label
        Me.hrdPair = New System.Windows.Forms.ComboBox
        Me.lblPairHw = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.dgvPairHardwareList = New System.Windows.Forms.DataGridView
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.SupportInfo1 = New SupportInfo
        CType(Me.dgvPairHardwareList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hrdpairLabor
        '
        Me.hrdpairLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairLabor.Location = New System.Drawing.Point(799, 28)
        Me.hrdpairLabor.MaxLength = 4
        Me.hrdpairLabor.Name = "hrdpairLabor"
        Me.hrdpairLabor.Size = New System.Drawing.Size(49, 22)
        Me.hrdpairLabor.TabIndex = 448
        '
        'hrdpairCost
        '
        Me.hrdpairCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairCost.Location = New System.Drawing.Point(744, 28)
        Me.hrdpairCost.MaxLength = 4
        Me.hrdpairCost.Name = "hrdpairCost"
        Me.hrdpairCost.Size = New System.Drawing.Size(49, 22)
        Me.hrdpairCost.TabIndex = 447
        '
        'pairCompl
        '
        Me.pairCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pairCompl.FormattingEnabled = True
        Me.pairCompl.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.pairCompl.Location = New System.Drawing.Point(618, 27)
        Me.pairCompl.Name = "pairCompl"
        Me.pairCompl.Size = New System.Drawing.Size(111, 24)
        Me.pairCompl.TabIndex = 3
        '
        'lblPairHwCompl
        '
        Me.lblPairHwCompl.AutoSize = True
        Me.lblPairHwCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHwCompl.ForeColor = System.Drawing.Color.Black
        Me.lblPairHwCompl.Location = New System.Drawing.Point(575, 31)
        Me.lblPairHwCompl.Name = "lblPairHwCompl"
        Me.lblPairHwCompl.Size = New System.Drawing.Size(42, 16)
        Me.lblPairHwCompl.TabIndex = 440
        Me.lblPairHwCompl.Text = "Comp"
        '
        'hrdpairFinishes
        '
        Me.hrdpairFinishes.DisplayMember = "id"
        Me.hrdpairFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairFinishes.FormattingEnabled = True
        Me.hrdpairFinishes.Location = New System.Drawing.Point(345, 27)
        Me.hrdpairFinishes.Name = "hrdpairFinishes"
        Me.hrdpairFinishes.Size = New System.Drawing.Size(226, 24)
        Me.hrdpairFinishes.TabIndex = 2
        '
        'lblPairHwFinishes
        '
        Me.lblPairHwFinishes.AutoSize = True
        Me.lblPairHwFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHwFinishes.ForeColor = System.Drawing.Color.Black
        Me.lblPairHwFinishes.Location = New System.Drawing.Point(288, 31)
        Me.lblPairHwFinishes.Name = "lblPairHwFinishes"
        Me.lblPairHwFinishes.Size = New System.Drawing.Size(57, 16)
        Me.lblPairHwFinishes.TabIndex = 439
        Me.lblPairHwFinishes.Text = "Finishes"
        '
        'hrdPair
        '
        Me.hrdPair.DisplayMember = "id"
        Me.hrdPair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdPair.FormattingEnabled = True
        Me.hrdPair.Location = New System.Drawing.Point(104, 26)
        Me.hrdPair.Name = "hrdPair"
        Me.hrdPair.Size = New System.Drawing.Size(180, 24)
        Me.hrdPair.TabIndex = 1
        '
        'lblPairHw
        '
        Me.lblPairHw.AutoSize = True
        Me.lblPairHw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHw.ForeColor = System.Drawing.Color.Black
        Me.lblPairHw.Location = New System.Drawing.Point(14, 30)
        Me.lblPairHw.Name = "lblPairHw"
        Me.lblPairHw.Size = New System.Drawing.Size(89, 16)
        Me.lblPairHw.TabIndex = 438
        Me.lblPairHw.Text = "Pair Hardware"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(430, 280)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 8
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'dgvPairHardwareList
        '
        Me.dgvPairHardwareList.AllowUserToAddRows = False
        Me.dgvPairHardwareList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvPairHardwareList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPairHardwareList.Location = New System.Drawing.Point(116, 74)
        Me.dgvPairHardwareList.Name = "dgvPairHardwareList"
        Me.dgvPairHardwareList.Size = New System.Drawing.Size(734, 180)
        Me.dgvPairHardwareList.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(349, 280)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Add New"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(592, 280)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(511, 280)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 450
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(343, 307)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 449
        '
        'PairHardware_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(940, 372)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.dgvPairHardwareList)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.hrdpairLabor)
        Me.Controls.Add(Me.hrdpairCost)
        Me.Controls.Add(Me.pairCompl)
        Me.Controls.Add(Me.lblPairHwCompl)
        Me.Controls.Add(Me.hrdpairFinishes)
        Me.Controls.Add(Me.lblPairHwFinishes)
        Me.Controls.Add(Me.hrdPair)
        Me.Controls.Add(Me.lblPairHw)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PairHardware_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PairHardware"
        CType(Me.dgvPairHardwareList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hrdpairLabor As System.Windows.Forms.TextBox
    Friend WithEvents hrdpairCost As System.Windows.Forms.TextBox
    Friend WithEvents pairCompl As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHwCompl As System.Windows.Forms.Label
    Friend WithEvents hrdpairFinishes As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHwFinishes As System.Windows.Forms.Label
    Friend WithEvents hrdPair As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHw As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents dgvPairHardwareList As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SupportInfo
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
