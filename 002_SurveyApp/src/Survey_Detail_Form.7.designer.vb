Partial Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Survey_Detail_Form))
        Label31.Size = New System.Drawing.Size(108, 15)
        Label31.TabIndex = 433
        Label31.Text = "Company Name"
        '
        'lblRow0
        '
        lblRow0.AutoSize = True
        lblRow0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRow0.ForeColor = System.Drawing.Color.Black
        lblRow0.Location = New System.Drawing.Point(11, 30)
        lblRow0.Name = "lblRow0"
        lblRow0.Size = New System.Drawing.Size(55, 16)
        lblRow0.TabIndex = 119
        lblRow0.Text = "Row 0 :"
        '
        'btnSaveAsTypical
        '
        btnSaveAsTypical.Location = New System.Drawing.Point(112, 612)
        btnSaveAsTypical.Name = "btnSaveAsTypical"
        btnSaveAsTypical.Size = New System.Drawing.Size(136, 23)
        btnSaveAsTypical.TabIndex = 39
        btnSaveAsTypical.Text = "Create Typical Opening"
        btnSaveAsTypical.UseVisualStyleBackColor = True
        '
        'lblDoorCount
        '
        lblDoorCount.AutoSize = True
        lblDoorCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDoorCount.Location = New System.Drawing.Point(450, 653)
        lblDoorCount.Name = "lblDoorCount"
        lblDoorCount.Size = New System.Drawing.Size(136, 15)
        lblDoorCount.TabIndex = 437
        lblDoorCount.Text = "Total # of Openings:"
        '
        'txtDesc
        '
        txtDesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDesc.Location = New System.Drawing.Point(1004, -1)
        txtDesc.Name = "txtDesc"
        txtDesc.Size = New System.Drawing.Size(10, 22)
        txtDesc.TabIndex = 400
        txtDesc.Visible = False
        '
        'btnPopUpForms
        '
        btnPopUpForms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnPopUpForms.Location = New System.Drawing.Point(14, 2)
        btnPopUpForms.Name = "btnPopUpForms"
        btnPopUpForms.Size = New System.Drawing.Size(114, 23)
        btnPopUpForms.TabIndex = 439
        btnPopUpForms.Text = "Pop up forms no"
        btnPopUpForms.UseVisualStyleBackColor = True
        '
        'txtWing
        '
        txtWing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtWing.Location = New System.Drawing.Point(919, 27)
        txtWing.MaxLength = 10
        txtWing.Name = "txtWing"
        txtWing.Size = New System.Drawing.Size(43, 22)
        txtWing.TabIndex = 441
        '
        'Label105
        '
        Label105.AutoSize = True
        Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label105.Location = New System.Drawing.Point(875, 30)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(39, 15)
        Label105.TabIndex = 442
        Label105.Text = "Wing"
        '
        'btnChangeDoor
        '
        btnChangeDoor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnChangeDoor.Location = New System.Drawing.Point(803, 26)
        btnChangeDoor.Name = "btnChangeDoor"
        btnChangeDoor.Size = New System.Drawing.Size(59, 23)
        btnChangeDoor.TabIndex = 448
        btnChangeDoor.Text = "Change"
        btnChangeDoor.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Label109.AutoSize = True
        Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label109.Location = New System.Drawing.Point(816, 4)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(47, 15)
        Label109.TabIndex = 450
        Label109.Text = "Phase"
        '
        'txtPhase
        '
        txtPhase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPhase.ForeColor = System.Drawing.SystemColors.WindowText
        txtPhase.Location = New System.Drawing.Point(867, 2)
        txtPhase.Name = "txtPhase"
        txtPhase.Size = New System.Drawing.Size(97, 22)
        txtPhase.TabIndex = 2
        '
        'Survey_Detail_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 703)
        Me.Controls.Add(Me.txtPhase)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.btnChangeDoor)
        Me.Controls.Add(Me.txtWing)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.btnPopUpForms)
        Me.Controls.Add(Me.lblDoorCount)
        Me.Controls.Add(Me.btnSaveAsTypical)
        Me.Controls.Add(Me.lblRow0)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtFacilityName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lblDoorNo)
        Me.Controls.Add(Me.btnPrevOpening)
        Me.Controls.Add(Me.btnNextOpening)
        Me.Controls.Add(Me.txtDoor)
        Me.Controls.Add(Me.btnChooseDoor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFloor)
        Me.Controls.Add(Me.txtBldg)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblVesionMessage)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.WizardControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Survey_Detail_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Form"
        Me.StartStep1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlFrameLabelCondition.ResumeLayout(False)
        Me.pnlFrameLabelCondition.PerformLayout()
        Me.pnlFrameLabel.ResumeLayout(False)
        Me.pnlFrameLabel.PerformLayout()
        Me.pnlFrameMaterial.ResumeLayout(False)
        Me.pnlFrameMaterial.PerformLayout()
        Me.pnlDryWall.ResumeLayout(False)
        Me.pnlDryWall.PerformLayout()
        Me.pnlDryWallCost.ResumeLayout(False)
        Me.pnlDryWallCost.PerformLayout()
        Me.pnlExcessiveHoles.ResumeLayout(False)
        Me.pnlExcessiveHoles.PerformLayout()
        Me.pnlExcessiveHolesCost.ResumeLayout(False)
        Me.pnlExcessiveHolesCost.PerformLayout()
        Me.pnlSideLightMaterial.ResumeLayout(False)
        Me.pnlSideLightMaterial.PerformLayout()
        Me.pnlFrameDamageCost.ResumeLayout(False)
        Me.pnlFrameDamageCost.PerformLayout()
        Me.pnlFrameDamage.ResumeLayout(False)
        Me.pnlFrameDamage.PerformLayout()
        Me.pnlCoordinatorCost.ResumeLayout(False)
        Me.pnlCoordinatorCost.PerformLayout()
        Me.pnlCoordinatorCompl.ResumeLayout(False)
        Me.pnlCoordinatorCompl.PerformLayout()
        Me.pnlFrameSideLightRow.ResumeLayout(False)
        Me.pnlFrameSideLightRow.PerformLayout()
        Me.pnlFrameTransomRow.ResumeLayout(False)
        Me.pnlFrameTransomRow.PerformLayout()
        Me.pnlTransomMaterial.ResumeLayout(False)
        Me.pnlTransomMaterial.PerformLayout()
        Me.pnlFrameCoordinator.ResumeLayout(False)
        Me.pnlFrameCoordinator.PerformLayout()
        Me.pnlFrameCustom.ResumeLayout(False)
        Me.pnlFrameCustom.PerformLayout()
        Me.IntermediateStep1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlDoorMaterialLaborLabel.ResumeLayout(False)
        Me.pnlDoorMaterialLaborLabel.PerformLayout()
        Me.pnlSignageComp.ResumeLayout(False)
        Me.pnlSignageComp.PerformLayout()
        Me.pnlDoorRow4GAP.ResumeLayout(False)
        Me.pnlDoorRow4GAP.PerformLayout()
        Me.pnlSignageCost.ResumeLayout(False)
        Me.pnlSignageCost.PerformLayout()
        Me.pnlSignageDescription.ResumeLayout(False)
        Me.pnlSignageDescription.PerformLayout()
        Me.pnlExcessiveUnercutQty.ResumeLayout(False)
        Me.pnlExcessiveUnercutQty.PerformLayout()
        Me.pnlVisionLightQty.ResumeLayout(False)
        Me.pnlVisionLightQty.PerformLayout()
        Me.pnlDoorGlass.ResumeLayout(False)
        Me.pnlDoorGlass.PerformLayout()
        Me.pnlDoorReplaceQty.ResumeLayout(False)
        Me.pnlDoorReplaceQty.PerformLayout()
        Me.pnlDoorMaterial.ResumeLayout(False)
        Me.pnlDoorMaterial.PerformLayout()
        Me.pnlDoorHeight.ResumeLayout(False)
        Me.pnlDoorHeight.PerformLayout()
        Me.pnlDoorHandling.ResumeLayout(False)
        Me.pnlDoorHandling.PerformLayout()
        Me.pnlDoorRow5Required.ResumeLayout(False)
        Me.pnlDoorRow5Required.PerformLayout()
        Me.pnlDoorRow4.ResumeLayout(False)
        Me.pnlDoorRow4Cost.ResumeLayout(False)
        Me.pnlDoorRow4Cost.PerformLayout()
        Me.pnlDoorRow4Description.ResumeLayout(False)
        Me.pnlDoorRow4Description.PerformLayout()
        Me.pnlDoorPressure.ResumeLayout(False)
        Me.pnlDoorPressure.PerformLayout()
        Me.pnlDoorLabelCondition.ResumeLayout(False)
        Me.pnlDoorLabelCondition.PerformLayout()
        Me.pnlVisionLightCost.ResumeLayout(False)
        Me.pnlVisionLightCost.PerformLayout()
        Me.pnlDoorDamageCost.ResumeLayout(False)
        Me.pnlDoorDamageCost.PerformLayout()
        Me.pnlDoorDamage.ResumeLayout(False)
        Me.pnlDoorDamage.PerformLayout()
        Me.pnlDoorRow5.ResumeLayout(False)
        Me.pnlDoorRow5GAP.ResumeLayout(False)
        Me.pnlDoorRow5GAP.PerformLayout()
        Me.PnlDoorRow5Description.ResumeLayout(False)
        Me.PnlDoorRow5Description.PerformLayout()
        Me.pnlDoorRow5Cost.ResumeLayout(False)
        Me.pnlDoorRow5Cost.PerformLayout()
        Me.FinishStep1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlHingeQty.ResumeLayout(False)
        Me.pnlExitDeviceThruBolt.ResumeLayout(False)
        Me.pnlExitDeviceThruBolt.PerformLayout()
        Me.pnlExitDeviceThruBoltCost.ResumeLayout(False)
        Me.pnlExitDeviceThruBoltCost.PerformLayout()
        Me.pnlProtectionLabelQty.ResumeLayout(False)
        Me.pnlHWExitDeviceFinishes.ResumeLayout(False)
        Me.pnlHwExitDevice.ResumeLayout(False)
        Me.pnlHwExitDevice.PerformLayout()
        Me.pnlExitDeviceAdjustment.ResumeLayout(False)
        Me.pnlExitDeviceAdjustment.PerformLayout()
        Me.pnlHWExitDeviceCost.ResumeLayout(False)
        Me.pnlHWExitDeviceCost.PerformLayout()
        Me.pnlThruBoltCost.ResumeLayout(False)
        Me.pnlThruBoltCost.PerformLayout()
        Me.pnlFirePin.ResumeLayout(False)
        Me.pnlFirePin.PerformLayout()
        Me.pnlFirePinCost.ResumeLayout(False)
        Me.pnlFirePinCost.PerformLayout()
        Me.pnlFirePinIntegrity.ResumeLayout(False)
        Me.pnlFirePinIntegrity.PerformLayout()
        Me.pnlAuxHardware.ResumeLayout(False)
        Me.pnlAuxHardware.PerformLayout()
        Me.pnlAuxHardwareCost.ResumeLayout(False)
        Me.pnlAuxHardwareCost.PerformLayout()
        Me.pnlHwRow10.ResumeLayout(False)
        Me.pnlHwRow10.PerformLayout()
        Me.pnlHwRow10Integrity.ResumeLayout(False)
        Me.pnlHwRow10Integrity.PerformLayout()
        Me.pnlHwRow10IntegrityCost.ResumeLayout(False)
        Me.pnlHwRow10IntegrityCost.PerformLayout()
        Me.pnlPairHardwareAdjustment.ResumeLayout(False)
        Me.pnlPairHardwareAdjustment.PerformLayout()
        Me.pnlDoorBottomAdjustment.ResumeLayout(False)
        Me.pnlDoorBottomAdjustment.PerformLayout()
        Me.pnlStopAdjustment.ResumeLayout(False)
        Me.pnlStopAdjustment.PerformLayout()
        Me.pnlHWPairCost.ResumeLayout(False)
        Me.pnlHWPairCost.PerformLayout()
        Me.pnlProtectionAdjustment.ResumeLayout(False)
        Me.pnlProtectionAdjustment.PerformLayout()
        Me.pnlHWPairFinishes.ResumeLayout(False)
        Me.pnlLockAdjustment.ResumeLayout(False)
        Me.pnlLockAdjustment.PerformLayout()
        Me.pnlCloserAdjustment.ResumeLayout(False)
        Me.pnlCloserAdjustment.PerformLayout()
        Me.pnlHingeAdjustment.ResumeLayout(False)
        Me.pnlHingeAdjustment.PerformLayout()
        Me.pnlIntegrityCost.ResumeLayout(False)
        Me.pnlIntegrityCost.PerformLayout()
        Me.pnlHWDBCost.ResumeLayout(False)
        Me.pnlHWDBCost.PerformLayout()
        Me.pnlStopCost.ResumeLayout(False)
        Me.pnlStopCost.PerformLayout()
        Me.pnlHWProtectionCost.ResumeLayout(False)
        Me.pnlHWProtectionCost.PerformLayout()
        Me.pnlLockCost.ResumeLayout(False)
        Me.pnlLockCost.PerformLayout()
        Me.pnlCloserCost.ResumeLayout(False)
        Me.pnlCloserCost.PerformLayout()
        Me.pnlHingeCost.ResumeLayout(False)
        Me.pnlHingeCost.PerformLayout()
        Me.pnlDBFinishes.ResumeLayout(False)
        Me.pnlStopFinishes.ResumeLayout(False)
        Me.pnlProtectionFinishes.ResumeLayout(False)
        Me.pnlLockFinishes.ResumeLayout(False)
        Me.pnlCloserFinishes.ResumeLayout(False)
        Me.pnlHingeFinishes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
