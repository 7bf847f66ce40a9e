<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchFacilityInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchFacilityInfo))
        Me.lblFacilityName = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtFacilityName = New System.Windows.Forms.TextBox
        Me.dgvSearchedItems = New System.Windows.Forms.DataGridView
        Me.btnNewFacilityInfo = New System.Windows.Forms.Button
        Me.btnUpdateArchives = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SupportInfo1 = New SupportInfo
        CType(Me.dgvSearchedItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFacilityName
        '
        Me.lblFacilityName.AutoSize = True
        Me.lblFacilityName.Location = New System.Drawing.Point(23, 18)
        Me.lblFacilityName.Name = "lblFacilityName"
        Me.lblFacilityName.Size = New System.Drawing.Size(45, 13)
        Me.lblFacilityName.TabIndex = 2
        Me.lblFacilityName.Text = "Facility :"
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearch.Location = New System.Drawing.Point(246, 17)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 24)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = " Click to Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtFacilityName
        '
        Me.txtFacilityName.Location = New System.Drawing.Point(74, 18)
        Me.txtFacilityName.Name = "txtFacilityName"
        Me.txtFacilityName.Size = New System.Drawing.Size(166, 20)
        Me.txtFacilityName.TabIndex = 2
        '
        'dgvSearchedItems
        '
        Me.dgvSearchedItems.AllowUserToAddRows = False
        Me.dgvSearchedItems.AllowUserToDeleteRows = False
        Me.dgvSearchedItems.AllowUserToResizeColumns = False
        Me.dgvSearchedItems.AllowUserToResizeRows = False
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.Color.White
        Me.dgvSearchedItems.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle66
        Me.dgvSearchedItems.BackgroundColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSearchedItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.dgvSearchedItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSearchedItems.DefaultCellStyle = DataGridViewCellStyle68
        Me.dgvSearchedItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.dgvSearchedItems.GridColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvSearchedItems.Location = New System.Drawing.Point(16, 47)
        Me.dgvSearchedItems.Name = "dgvSearchedItems"
        Me.dgvSearchedItems.ReadOnly = True
        Me.dgvSearchedItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSearchedItems.Size = New System.Drawing.Size(680, 282)
        Me.dgvSearchedItems.TabIndex = 5
        '
        'btnNewFacilityInfo
        '
        Me.btnNewFacilityInfo.Location = New System.Drawing.Point(670, 344)
        Me.btnNewFacilityInfo.Name = "btnNewFacilityInfo"
        Me.btnNewFacilityInfo.Size = New System.Drawing.Size(28, 24)
        Me.btnNewFacilityInfo.TabIndex = 7
        Me.btnNewFacilityInfo.Text = "New Facility Info"
        Me.btnNewFacilityInfo.UseVisualStyleBackColor = True
        Me.btnNewFacilityInfo.Visible = False
        '
        'btnUpdateArchives
        '
        Me.btnUpdateArchives.Location = New System.Drawing.Point(373, 756)
        Me.btnUpdateArchives.Name = "btnUpdateArchives"
        Me.btnUpdateArchives.Size = New System.Drawing.Size(203, 23)
        Me.btnUpdateArchives.TabIndex = 40
        Me.btnUpdateArchives.Text = "Update Selected  Archives"
        Me.btnUpdateArchives.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(531, 345)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(98, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(204, 377)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 42
        '
        'SearchFacilityInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(712, 446)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdateArchives)
        Me.Controls.Add(Me.btnNewFacilityInfo)
        Me.Controls.Add(Me.dgvSearchedItems)
        Me.Controls.Add(Me.txtFacilityName)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblFacilityName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SearchFacilityInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Facility Info"
        CType(Me.dgvSearchedItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFacilityName As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtFacilityName As System.Windows.Forms.TextBox
    Friend WithEvents dgvSearchedItems As System.Windows.Forms.DataGridView
    Friend WithEvents btnNewFacilityInfo As System.Windows.Forms.Button
    Friend WithEvents btnUpdateArchives As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
End Class
