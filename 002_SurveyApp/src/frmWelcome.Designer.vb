<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.cmdFacilityInfo = New System.Windows.Forms.Button
        Me.btnReports = New System.Windows.Forms.Button
        Me.btnRevisionInfo = New System.Windows.Forms.Button
        Me.btnUserInfo = New System.Windows.Forms.Button
        Me.btnBackUp = New System.Windows.Forms.Button
        Me.btnMaintenance = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSurveyForm = New System.Windows.Forms.Button
        Me.btnReportMainMenu = New System.Windows.Forms.Button
        Me.btnDynamicButtons = New System.Windows.Forms.Button
        Me.btnTest = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdFacilityInfo
        '
        Me.cmdFacilityInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacilityInfo.Location = New System.Drawing.Point(401, 22)
        Me.cmdFacilityInfo.Name = "cmdFacilityInfo"
        Me.cmdFacilityInfo.Size = New System.Drawing.Size(177, 28)
        Me.cmdFacilityInfo.TabIndex = 2
        Me.cmdFacilityInfo.Text = "Facility Info"
        Me.cmdFacilityInfo.UseVisualStyleBackColor = True
        '
        'btnReports
        '
        Me.btnReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReports.Location = New System.Drawing.Point(27, 112)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(23, 28)
        Me.btnReports.TabIndex = 5
        Me.btnReports.Text = "Reports"
        Me.btnReports.UseVisualStyleBackColor = True
        Me.btnReports.Visible = False
        '
        'btnRevisionInfo
        '
        Me.btnRevisionInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevisionInfo.Location = New System.Drawing.Point(47, 112)
        Me.btnRevisionInfo.Name = "btnRevisionInfo"
        Me.btnRevisionInfo.Size = New System.Drawing.Size(25, 28)
        Me.btnRevisionInfo.TabIndex = 3
        Me.btnRevisionInfo.Text = " Revision Date"
        Me.btnRevisionInfo.UseVisualStyleBackColor = True
        Me.btnRevisionInfo.Visible = False
        '
        'btnUserInfo
        '
        Me.btnUserInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUserInfo.Location = New System.Drawing.Point(17, 62)
        Me.btnUserInfo.Name = "btnUserInfo"
        Me.btnUserInfo.Size = New System.Drawing.Size(150, 28)
        Me.btnUserInfo.TabIndex = 3
        Me.btnUserInfo.Text = "Manage Users"
        Me.btnUserInfo.UseVisualStyleBackColor = True
        '
        'btnBackUp
        '
        Me.btnBackUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackUp.Location = New System.Drawing.Point(184, 62)
        Me.btnBackUp.Name = "btnBackUp"
        Me.btnBackUp.Size = New System.Drawing.Size(197, 28)
        Me.btnBackUp.TabIndex = 4
        Me.btnBackUp.Text = "Backup "
        Me.btnBackUp.UseVisualStyleBackColor = True
        '
        'btnMaintenance
        '
        Me.btnMaintenance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaintenance.Location = New System.Drawing.Point(184, 22)
        Me.btnMaintenance.Name = "btnMaintenance"
        Me.btnMaintenance.Size = New System.Drawing.Size(197, 28)
        Me.btnMaintenance.TabIndex = 1
        Me.btnMaintenance.Text = "Edit Component Types"
        Me.btnMaintenance.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(401, 112)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(175, 28)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSurveyForm
        '
        Me.btnSurveyForm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSurveyForm.Location = New System.Drawing.Point(17, 22)
        Me.btnSurveyForm.Name = "btnSurveyForm"
        Me.btnSurveyForm.Size = New System.Drawing.Size(150, 28)
        Me.btnSurveyForm.TabIndex = 0
        Me.btnSurveyForm.Text = "Opening Entry/Find"
        Me.btnSurveyForm.UseVisualStyleBackColor = True
        '
        'btnReportMainMenu
        '
        Me.btnReportMainMenu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportMainMenu.Location = New System.Drawing.Point(401, 62)
        Me.btnReportMainMenu.Name = "btnReportMainMenu"
        Me.btnReportMainMenu.Size = New System.Drawing.Size(177, 28)
        Me.btnReportMainMenu.TabIndex = 5
        Me.btnReportMainMenu.Text = "Reports"
        Me.btnReportMainMenu.UseVisualStyleBackColor = True
        '
        'btnDynamicButtons
        '
        Me.btnDynamicButtons.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDynamicButtons.Location = New System.Drawing.Point(68, 112)
        Me.btnDynamicButtons.Name = "btnDynamicButtons"
        Me.btnDynamicButtons.Size = New System.Drawing.Size(19, 28)
        Me.btnDynamicButtons.TabIndex = 69
        Me.btnDynamicButtons.Text = "Dynamic Buttons"
        Me.btnDynamicButtons.UseVisualStyleBackColor = True
        Me.btnDynamicButtons.Visible = False
        '
        'btnTest
        '
        Me.btnTest.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTest.Location = New System.Drawing.Point(184, 112)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(197, 28)
        Me.btnTest.TabIndex = 6
        Me.btnTest.Text = "Sync"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(594, 164)
        Me.Controls.Add(Me.btnDynamicButtons)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnReportMainMenu)
        Me.Controls.Add(Me.cmdFacilityInfo)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.btnRevisionInfo)
        Me.Controls.Add(Me.btnUserInfo)
        Me.Controls.Add(Me.btnBackUp)
        Me.Controls.Add(Me.btnMaintenance)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSurveyForm)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWelcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
    Friend WithEvents cmdFacilityInfo As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents btnRevisionInfo As System.Windows.Forms.Button
    Friend WithEvents btnUserInfo As System.Windows.Forms.Button
    Friend WithEvents btnBackUp As System.Windows.Forms.Button
    Friend WithEvents btnMaintenance As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSurveyForm As System.Windows.Forms.Button
    Friend WithEvents btnReportMainMenu As System.Windows.Forms.Button
    Friend WithEvents btnDynamicButtons As System.Windows.Forms.Button
    Friend WithEvents btnTest As System.Windows.Forms.Button
End Class
