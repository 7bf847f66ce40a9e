<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorExist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorExist))
        Me.btnGo = New System.Windows.Forms.Button
        Me.txtDoor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFloor = New System.Windows.Forms.TextBox
        Me.txtBldg = New System.Windows.Forms.TextBox
        Me.txtFacility = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtFacilityName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBuildingName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnTypicalDoor = New System.Windows.Forms.Button
        Me.txtWing = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnPhase = New System.Windows.Forms.Button
        Me.btnFacility = New System.Windows.Forms.Button
        Me.txtPhase = New System.Windows.Forms.TextBox
        Me.btnFacilityInfo = New System.Windows.Forms.Button
        Me.txtDoorAplha = New System.Windows.Forms.TextBox
        Me.SupportInfo1 = New SurveyApp.SupportInfo
        Me.SuspendLayout()
        '
        'btnGo
        '
        Me.btnGo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.Location = New System.Drawing.Point(15, 165)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(64, 23)
        Me.btnGo.TabIndex = 11
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'txtDoor
        '
        Me.txtDoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoor.Location = New System.Drawing.Point(316, 41)
        Me.txtDoor.MaxLength = 10
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.Size = New System.Drawing.Size(70, 22)
        Me.txtDoor.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(241, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Opening #"
        '
        'txtFloor
        '
        Me.txtFloor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFloor.Location = New System.Drawing.Point(109, 41)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(100, 22)
        Me.txtFloor.TabIndex = 3
        '
        'txtBldg
        '
        Me.txtBldg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBldg.Location = New System.Drawing.Point(316, 10)
        Me.txtBldg.Name = "txtBldg"
        Me.txtBldg.Size = New System.Drawing.Size(113, 22)
        Me.txtBldg.TabIndex = 2
        '
        'txtFacility
        '
        Me.txtFacility.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacility.Location = New System.Drawing.Point(109, 11)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(100, 22)
        Me.txtFacility.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(63, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Floor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(259, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Building"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(43, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Facility #"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(344, 166)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtFacilityName
        '
        Me.txtFacilityName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacilityName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacilityName.Location = New System.Drawing.Point(109, 72)
        Me.txtFacilityName.Name = "txtFacilityName"
        Me.txtFacilityName.Size = New System.Drawing.Size(100, 22)
        Me.txtFacilityName.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = "Facility Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(316, 72)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(113, 22)
        Me.txtCompanyName.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(209, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 16)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Company Name"
        '
        'txtBuildingName
        '
        Me.txtBuildingName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuildingName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBuildingName.Location = New System.Drawing.Point(109, 103)
        Me.txtBuildingName.Name = "txtBuildingName"
        Me.txtBuildingName.Size = New System.Drawing.Size(100, 22)
        Me.txtBuildingName.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Building Name"
        '
        'btnTypicalDoor
        '
        Me.btnTypicalDoor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypicalDoor.Location = New System.Drawing.Point(85, 165)
        Me.btnTypicalDoor.Name = "btnTypicalDoor"
        Me.btnTypicalDoor.Size = New System.Drawing.Size(160, 23)
        Me.btnTypicalDoor.TabIndex = 12
        Me.btnTypicalDoor.Text = "Typical Opening Menu"
        Me.btnTypicalDoor.UseVisualStyleBackColor = True
        '
        'txtWing
        '
        Me.txtWing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing.Location = New System.Drawing.Point(316, 103)
        Me.txtWing.MaxLength = 10
        Me.txtWing.Name = "txtWing"
        Me.txtWing.Size = New System.Drawing.Size(113, 22)
        Me.txtWing.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(267, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 16)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "Wing"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 16)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "Phase Number"
        '
        'btnPhase
        '
        Me.btnPhase.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPhase.Location = New System.Drawing.Point(350, 211)
        Me.btnPhase.Name = "btnPhase"
        Me.btnPhase.Size = New System.Drawing.Size(64, 23)
        Me.btnPhase.TabIndex = 15
        Me.btnPhase.Text = "Phase"
        Me.btnPhase.UseVisualStyleBackColor = True
        Me.btnPhase.Visible = False
        '
        'btnFacility
        '
        Me.btnFacility.Location = New System.Drawing.Point(215, 11)
        Me.btnFacility.Name = "btnFacility"
        Me.btnFacility.Size = New System.Drawing.Size(19, 21)
        Me.btnFacility.TabIndex = 1
        Me.btnFacility.Text = "+"
        Me.btnFacility.UseVisualStyleBackColor = True
        '
        'txtPhase
        '
        Me.txtPhase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhase.Location = New System.Drawing.Point(109, 130)
        Me.txtPhase.Name = "txtPhase"
        Me.txtPhase.Size = New System.Drawing.Size(100, 22)
        Me.txtPhase.TabIndex = 10
        '
        'btnFacilityInfo
        '
        Me.btnFacilityInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacilityInfo.Location = New System.Drawing.Point(251, 166)
        Me.btnFacilityInfo.Name = "btnFacilityInfo"
        Me.btnFacilityInfo.Size = New System.Drawing.Size(87, 23)
        Me.btnFacilityInfo.TabIndex = 13
        Me.btnFacilityInfo.Text = "Facility Info"
        Me.btnFacilityInfo.UseVisualStyleBackColor = True
        '
        'txtDoorAplha
        '
        Me.txtDoorAplha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoorAplha.Location = New System.Drawing.Point(392, 41)
        Me.txtDoorAplha.MaxLength = 1
        Me.txtDoorAplha.Name = "txtDoorAplha"
        Me.txtDoorAplha.Size = New System.Drawing.Size(37, 22)
        Me.txtDoorAplha.TabIndex = 5
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(91, 195)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 127
        '
        'DoorExist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(441, 259)
        Me.Controls.Add(Me.txtDoorAplha)
        Me.Controls.Add(Me.btnFacilityInfo)
        Me.Controls.Add(Me.txtPhase)
        Me.Controls.Add(Me.btnFacility)
        Me.Controls.Add(Me.btnPhase)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtWing)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnTypicalDoor)
        Me.Controls.Add(Me.txtBuildingName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.txtFacilityName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.txtDoor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFloor)
        Me.Controls.Add(Me.txtBldg)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DoorExist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opening Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents txtDoor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents txtBldg As System.Windows.Forms.TextBox
    Friend WithEvents txtFacility As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtFacilityName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBuildingName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnTypicalDoor As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
    Friend WithEvents txtWing As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnPhase As System.Windows.Forms.Button
    Friend WithEvents btnFacility As System.Windows.Forms.Button
    Friend WithEvents txtPhase As System.Windows.Forms.TextBox
    Friend WithEvents btnFacilityInfo As System.Windows.Forms.Button
    Friend WithEvents txtDoorAplha As System.Windows.Forms.TextBox
End Class
