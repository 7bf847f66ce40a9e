Partial Class PreviewForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreviewForm))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtFloor = New System.Windows.Forms.TextBox
        Me.txtBldg = New System.Windows.Forms.TextBox
        Me.txtFacility = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnList = New System.Windows.Forms.Button
        Me.dgvDetails = New System.Windows.Forms.DataGridView
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnClearAll = New System.Windows.Forms.Button
        Me.btnFacReport = New System.Windows.Forms.Button
        Me.btnFacCostReport = New System.Windows.Forms.Button
        Me.btnOffReport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewTextLabel = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogTextLabel = New System.Windows.Forms.PrintDialog
        Me.btnFacilityReport_All = New System.Windows.Forms.Button
        Me.dgvdetails1 = New System.Windows.Forms.DataGridView
        Me.facility = New System.Windows.Forms.TextBox
        Me.btnPreviewReport = New System.Windows.Forms.Button
        Me.lblDoorDetail = New System.Windows.Forms.Label
        Me.btnNonBudgetedReport = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPhase = New System.Windows.Forms.TextBox
        Me.lblRows = New System.Windows.Forms.Label
        Me.lblSelectedRows = New System.Windows.Forms.Label
        Me.btnRowCount = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDoor = New System.Windows.Forms.TextBox
        Me.SupportInfo1 = New SurveyApp.SupportInfo
        Me.txtDoorAplha = New System.Windows.Forms.TextBox
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvdetails1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFloor
        '
        Me.txtFloor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFloor.Location = New System.Drawing.Point(818, 79)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(13, 22)
        Me.txtFloor.TabIndex = 122
        Me.txtFloor.Visible = False
        '
        'txtBldg
        '
        Me.txtBldg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBldg.Location = New System.Drawing.Point(818, 79)
        Me.txtBldg.Name = "txtBldg"
        Me.txtBldg.Size = New System.Drawing.Size(16, 22)
        Me.txtBldg.TabIndex = 2
        Me.txtBldg.Visible = False
        '
        'txtFacility
        '
        Me.txtFacility.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacility.Location = New System.Drawing.Point(86, 46)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(132, 22)
        Me.txtFacility.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 16)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Enter search details or leave blank to search for all"
        '
        'btnList
        '
        Me.btnList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnList.Location = New System.Drawing.Point(683, 46)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(107, 24)
        Me.btnList.TabIndex = 4
        Me.btnList.Text = " Click to Search"
        Me.btnList.UseVisualStyleBackColor = True
        '
        'dgvDetails
        '
        Me.dgvDetails.AllowUserToAddRows = False
        Me.dgvDetails.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.dgvDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDetails.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgvDetails.Location = New System.Drawing.Point(20, 121)
        Me.dgvDetails.Name = "dgvDetails"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.dgvDetails.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetails.Size = New System.Drawing.Size(810, 365)
        Me.dgvDetails.TabIndex = 6
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Enabled = False
        Me.btnSelectAll.Location = New System.Drawing.Point(23, 79)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(126, 23)
        Me.btnSelectAll.TabIndex = 5
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        Me.btnSelectAll.Visible = False
        '
        'btnClearAll
        '
        Me.btnClearAll.Enabled = False
        Me.btnClearAll.Location = New System.Drawing.Point(157, 79)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(137, 23)
        Me.btnClearAll.TabIndex = 6
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = True
        Me.btnClearAll.Visible = False
        '
        'btnFacReport
        '
        Me.btnFacReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacReport.Location = New System.Drawing.Point(247, 496)
        Me.btnFacReport.Name = "btnFacReport"
        Me.btnFacReport.Size = New System.Drawing.Size(178, 28)
        Me.btnFacReport.TabIndex = 8
        Me.btnFacReport.Text = "Facility Report Non Comp"
        Me.btnFacReport.UseVisualStyleBackColor = True
        '
        'btnFacCostReport
        '
        Me.btnFacCostReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacCostReport.Location = New System.Drawing.Point(431, 496)
        Me.btnFacCostReport.Name = "btnFacCostReport"
        Me.btnFacCostReport.Size = New System.Drawing.Size(178, 28)
        Me.btnFacCostReport.TabIndex = 9
        Me.btnFacCostReport.Text = "Budget Summary Report"
        Me.btnFacCostReport.UseVisualStyleBackColor = True
        '
        'btnOffReport
        '
        Me.btnOffReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOffReport.Location = New System.Drawing.Point(40, 557)
        Me.btnOffReport.Name = "btnOffReport"
        Me.btnOffReport.Size = New System.Drawing.Size(39, 28)
        Me.btnOffReport.TabIndex = 9
        Me.btnOffReport.Text = "Office Report"
        Me.btnOffReport.UseVisualStyleBackColor = True
        Me.btnOffReport.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(673, 557)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(99, 28)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewTextLabel
        '
        Me.PrintPreviewTextLabel.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewTextLabel.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewTextLabel.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewTextLabel.Document = Me.PrintDocument2
        Me.PrintPreviewTextLabel.Enabled = True
        Me.PrintPreviewTextLabel.Icon = CType(resources.GetObject("PrintPreviewTextLabel.Icon"), System.Drawing.Icon)
        Me.PrintPreviewTextLabel.Name = "PrintPreviewTextLabel"
        Me.PrintPreviewTextLabel.Visible = False
        '
        'PrintDocument2
        '
        '
        'PrintDialogTextLabel
        '
        Me.PrintDialogTextLabel.Document = Me.PrintDocument2
        Me.PrintDialogTextLabel.UseEXDialog = True
        '
        'btnFacilityReport_All
        '
        Me.btnFacilityReport_All.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacilityReport_All.Location = New System.Drawing.Point(63, 496)
        Me.btnFacilityReport_All.Name = "btnFacilityReport_All"
        Me.btnFacilityReport_All.Size = New System.Drawing.Size(178, 28)
        Me.btnFacilityReport_All.TabIndex = 7
        Me.btnFacilityReport_All.Text = "Facility Report All"
        Me.btnFacilityReport_All.UseVisualStyleBackColor = True
        '
        'dgvdetails1
        '
        Me.dgvdetails1.AllowUserToAddRows = False
        Me.dgvdetails1.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.dgvdetails1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvdetails1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvdetails1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvdetails1.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvdetails1.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgvdetails1.Location = New System.Drawing.Point(18, 122)
        Me.dgvdetails1.Name = "dgvdetails1"
        Me.dgvdetails1.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvdetails1.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        Me.dgvdetails1.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvdetails1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdetails1.Size = New System.Drawing.Size(810, 365)
        Me.dgvdetails1.TabIndex = 154
        '
        'facility
        '
        Me.facility.Location = New System.Drawing.Point(818, 79)
        Me.facility.Name = "facility"
        Me.facility.Size = New System.Drawing.Size(12, 20)
        Me.facility.TabIndex = 155
        Me.facility.Visible = False
        '
        'btnPreviewReport
        '
        Me.btnPreviewReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewReport.Location = New System.Drawing.Point(41, 557)
        Me.btnPreviewReport.Name = "btnPreviewReport"
        Me.btnPreviewReport.Size = New System.Drawing.Size(39, 28)
        Me.btnPreviewReport.TabIndex = 10
        Me.btnPreviewReport.Text = "Request Form"
        Me.btnPreviewReport.UseVisualStyleBackColor = True
        Me.btnPreviewReport.Visible = False
        '
        'lblDoorDetail
        '
        Me.lblDoorDetail.AutoSize = True
        Me.lblDoorDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorDetail.Location = New System.Drawing.Point(22, 103)
        Me.lblDoorDetail.Name = "lblDoorDetail"
        Me.lblDoorDetail.Size = New System.Drawing.Size(255, 16)
        Me.lblDoorDetail.TabIndex = 156
        Me.lblDoorDetail.Text = "Click on Row to see opening details"
        '
        'btnNonBudgetedReport
        '
        Me.btnNonBudgetedReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNonBudgetedReport.Location = New System.Drawing.Point(615, 496)
        Me.btnNonBudgetedReport.Name = "btnNonBudgetedReport"
        Me.btnNonBudgetedReport.Size = New System.Drawing.Size(157, 28)
        Me.btnNonBudgetedReport.TabIndex = 10
        Me.btnNonBudgetedReport.Text = "Non Budgeted Report"
        Me.btnNonBudgetedReport.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Facility"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(242, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Phase"
        '
        'txtPhase
        '
        Me.txtPhase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhase.Location = New System.Drawing.Point(300, 46)
        Me.txtPhase.Name = "txtPhase"
        Me.txtPhase.Size = New System.Drawing.Size(125, 22)
        Me.txtPhase.TabIndex = 1
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRows.Location = New System.Drawing.Point(476, 15)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(100, 16)
        Me.lblRows.TabIndex = 161
        Me.lblRows.Text = "Total rows : 0"
        '
        'lblSelectedRows
        '
        Me.lblSelectedRows.AutoSize = True
        Me.lblSelectedRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedRows.Location = New System.Drawing.Point(630, 15)
        Me.lblSelectedRows.Name = "lblSelectedRows"
        Me.lblSelectedRows.Size = New System.Drawing.Size(126, 16)
        Me.lblSelectedRows.TabIndex = 162
        Me.lblSelectedRows.Text = "0 row(s) selected"
        '
        'btnRowCount
        '
        Me.btnRowCount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRowCount.Location = New System.Drawing.Point(41, 557)
        Me.btnRowCount.Name = "btnRowCount"
        Me.btnRowCount.Size = New System.Drawing.Size(39, 28)
        Me.btnRowCount.TabIndex = 163
        Me.btnRowCount.Text = "Request Form"
        Me.btnRowCount.UseVisualStyleBackColor = True
        Me.btnRowCount.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(437, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 165
        Me.Label4.Text = "Opening"
        '
        'txtDoor
        '
        Me.txtDoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDoor.Location = New System.Drawing.Point(506, 46)
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.Size = New System.Drawing.Size(125, 22)
        Me.txtDoor.TabIndex = 2
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(272, 543)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 150
        '
        'txtDoorAplha
        '
        Me.txtDoorAplha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoorAplha.Location = New System.Drawing.Point(637, 46)
        Me.txtDoorAplha.MaxLength = 1
        Me.txtDoorAplha.Name = "txtDoorAplha"
        Me.txtDoorAplha.Size = New System.Drawing.Size(37, 22)
        Me.txtDoorAplha.TabIndex = 3
        '
        'PreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(852, 610)
        Me.Controls.Add(Me.txtDoorAplha)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDoor)
        Me.Controls.Add(Me.btnRowCount)
        Me.Controls.Add(Me.lblSelectedRows)
        Me.Controls.Add(Me.lblRows)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPhase)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnNonBudgetedReport)
        Me.Controls.Add(Me.lblDoorDetail)
        Me.Controls.Add(Me.facility)
        Me.Controls.Add(Me.dgvdetails1)
        Me.Controls.Add(Me.btnFacilityReport_All)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPreviewReport)
        Me.Controls.Add(Me.btnOffReport)
        Me.Controls.Add(Me.btnFacCostReport)
        Me.Controls.Add(Me.btnFacReport)
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.dgvDetails)
        Me.Controls.Add(Me.txtFloor)
        Me.Controls.Add(Me.txtBldg)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PreviewForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preview Form"
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvdetails1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents txtBldg As System.Windows.Forms.TextBox
    Friend WithEvents txtFacility As System.Windows.Forms.TextBox
End Class
