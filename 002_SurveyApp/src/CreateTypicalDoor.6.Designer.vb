Partial Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateTypicalDoor))
        '
        'frmLabel
        '
        Me.frmLabel.Size = New System.Drawing.Size(49, 24)
        Me.frmLabel.TabIndex = 12
        '
        'lblframelabel
        '
        Me.lblframelabel.AutoSize = True
        Me.lblframelabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblframelabel.ForeColor = System.Drawing.Color.Black
        Me.lblframelabel.Location = New System.Drawing.Point(2, 5)
        Me.lblframelabel.Name = "lblframelabel"
        Me.lblframelabel.Size = New System.Drawing.Size(44, 16)
        Me.lblframelabel.TabIndex = 4
        Me.lblframelabel.Text = "Label"
        '
        'pnlFrameLabelCondition
        '
        Me.pnlFrameLabelCondition.Controls.Add(Me.lblframelabelcondition)
        Me.pnlFrameLabelCondition.Controls.Add(Me.frmRecert)
        Me.pnlFrameLabelCondition.Location = New System.Drawing.Point(883, 14)
        Me.pnlFrameLabelCondition.Name = "pnlFrameLabelCondition"
        Me.pnlFrameLabelCondition.Size = New System.Drawing.Size(118, 48)
        Me.pnlFrameLabelCondition.TabIndex = 13
        '
        'frmRecert
        '
        Me.frmRecert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRecert.FormattingEnabled = True
        Me.frmRecert.Location = New System.Drawing.Point(7, 20)
        Me.frmRecert.Name = "frmRecert"
        Me.frmRecert.Size = New System.Drawing.Size(89, 24)
        Me.frmRecert.TabIndex = 13
        '
        'lblframelabelcondition
        '
        Me.lblframelabelcondition.AutoSize = True
        Me.lblframelabelcondition.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblframelabelcondition.ForeColor = System.Drawing.Color.Black
        Me.lblframelabelcondition.Location = New System.Drawing.Point(4, 3)
        Me.lblframelabelcondition.Name = "lblframelabelcondition"
        Me.lblframelabelcondition.Size = New System.Drawing.Size(109, 16)
        Me.lblframelabelcondition.TabIndex = 116
        Me.lblframelabelcondition.Text = "Label Condition"
        '
        'btnFrameNotes
        '
        Me.btnFrameNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFrameNotes.ForeColor = System.Drawing.Color.Black
        Me.btnFrameNotes.Location = New System.Drawing.Point(122, 417)
        Me.btnFrameNotes.Name = "btnFrameNotes"
        Me.btnFrameNotes.Size = New System.Drawing.Size(70, 23)
        Me.btnFrameNotes.TabIndex = 145
        Me.btnFrameNotes.Text = "Notes"
        Me.btnFrameNotes.UseVisualStyleBackColor = True
        '
        'StartStep1
        '
        Me.StartStep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StartStep1.BindingImage = CType(resources.GetObject("StartStep1.BindingImage"), System.Drawing.Image)
        Me.StartStep1.Controls.Add(Me.GroupBox1)
        Me.StartStep1.Icon = CType(resources.GetObject("StartStep1.Icon"), System.Drawing.Image)
        Me.StartStep1.Name = "StartStep1"
        Me.StartStep1.Subtitle = ""
        Me.StartStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.StartStep1.Title = ""
        Me.StartStep1.TitleFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'WizardControl1
        '
        Me.WizardControl1.BackButtonEnabled = False
        Me.WizardControl1.BackButtonVisible = True
        Me.WizardControl1.CancelButtonEnabled = True
        Me.WizardControl1.CancelButtonVisible = False
        Me.WizardControl1.FinishButtonText = "Next"
        Me.WizardControl1.HelpButtonEnabled = True
        Me.WizardControl1.HelpButtonVisible = False
        Me.WizardControl1.Location = New System.Drawing.Point(3, 37)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextButtonEnabled = True
        Me.WizardControl1.NextButtonVisible = True
        Me.WizardControl1.Size = New System.Drawing.Size(1010, 565)
        Me.WizardControl1.WizardSteps.Add(Me.StartStep1)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep1)
        Me.WizardControl1.WizardSteps.Add(Me.FinishStep1)
        '
        'CreateTypicalDoor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 703)
        Me.Controls.Add(Me.txtPhase)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtFacilityName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDoorCount)
        Me.Controls.Add(Me.btnSaveAsTypical)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.lblRow0)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lblDoorNo)
        Me.Controls.Add(Me.btnPrevOpening)
        Me.Controls.Add(Me.btnNextOpening)
        Me.Controls.Add(Me.btnChooseDoor)
        Me.Controls.Add(Me.btnTextLabel)
        Me.Controls.Add(Me.btnMultiplePairHardware)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblVesionMessage)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.WizardControl1)
        Me.Controls.Add(Me.btnMultipleProtection)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CreateTypicalDoor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Typical Doors"
        Me.FinishStep1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlHingeQty.ResumeLayout(False)
        Me.pnlProtectionLabelQty.ResumeLayout(False)
        Me.pnlExitDeviceThruBolt.ResumeLayout(False)
        Me.pnlExitDeviceThruBolt.PerformLayout()
        Me.pnlExitDeviceThruBoltCost.ResumeLayout(False)
        Me.pnlExitDeviceThruBoltCost.PerformLayout()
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
        Me.IntermediateStep1.ResumeLayout(False)
        Me.IntermediateStep1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlDoorDamage.ResumeLayout(False)
        Me.pnlDoorDamage.PerformLayout()
        Me.pnlDoorDamageCost.ResumeLayout(False)
        Me.pnlDoorDamageCost.PerformLayout()
        Me.pnlVisionLightCost.ResumeLayout(False)
        Me.pnlVisionLightCost.PerformLayout()
        Me.pnlDoorLabelCondition.ResumeLayout(False)
        Me.pnlDoorLabelCondition.PerformLayout()
        Me.pnlDoorPressure.ResumeLayout(False)
        Me.pnlDoorPressure.PerformLayout()
        Me.pnlDoorGlass.ResumeLayout(False)
        Me.pnlDoorGlass.PerformLayout()
        Me.pnlDoorRow4.ResumeLayout(False)
        Me.pnlDoorRow4Description.ResumeLayout(False)
        Me.pnlDoorRow4Description.PerformLayout()
        Me.pnlDoorRow4Cost.ResumeLayout(False)
        Me.pnlDoorRow4Cost.PerformLayout()
        Me.pnlDoorRow4GAP.ResumeLayout(False)
        Me.pnlDoorRow4GAP.PerformLayout()
        Me.pnlDoorRow5.ResumeLayout(False)
        Me.pnlDoorRow5Cost.ResumeLayout(False)
        Me.pnlDoorRow5Cost.PerformLayout()
        Me.PnlDoorRow5Description.ResumeLayout(False)
        Me.PnlDoorRow5Description.PerformLayout()
        Me.pnlDoorRow5GAP.ResumeLayout(False)
        Me.pnlDoorRow5GAP.PerformLayout()
        Me.pnlDoorRow5Required.ResumeLayout(False)
        Me.pnlDoorRow5Required.PerformLayout()
        Me.pnlDoorHandling.ResumeLayout(False)
        Me.pnlDoorHandling.PerformLayout()
        Me.pnlDoorHeight.ResumeLayout(False)
        Me.pnlDoorHeight.PerformLayout()
        Me.pnlDoorMaterial.ResumeLayout(False)
        Me.pnlDoorMaterial.PerformLayout()
        Me.pnlDoorReplaceQty.ResumeLayout(False)
        Me.pnlDoorReplaceQty.PerformLayout()
        Me.pnlVisionLightQty.ResumeLayout(False)
        Me.pnlVisionLightQty.PerformLayout()
        Me.pnlSignageDescription.ResumeLayout(False)
        Me.pnlSignageDescription.PerformLayout()
        Me.pnlSignageCost.ResumeLayout(False)
        Me.pnlSignageCost.PerformLayout()
        Me.pnlSignageComp.ResumeLayout(False)
        Me.pnlSignageComp.PerformLayout()
        Me.pnlExcessiveUnercutQty.ResumeLayout(False)
        Me.pnlExcessiveUnercutQty.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlFrameCustom.ResumeLayout(False)
        Me.pnlFrameCustom.PerformLayout()
        Me.pnlFrameCoordinator.ResumeLayout(False)
        Me.pnlFrameCoordinator.PerformLayout()
        Me.pnlFrameTransomRow.ResumeLayout(False)
        Me.pnlFrameTransomRow.PerformLayout()
        Me.pnlTransomMaterial.ResumeLayout(False)
        Me.pnlTransomMaterial.PerformLayout()
        Me.pnlFrameSideLightRow.ResumeLayout(False)
        Me.pnlFrameSideLightRow.PerformLayout()
        Me.pnlCoordinatorCompl.ResumeLayout(False)
        Me.pnlCoordinatorCompl.PerformLayout()
        Me.pnlCoordinatorCost.ResumeLayout(False)
        Me.pnlCoordinatorCost.PerformLayout()
        Me.pnlFrameDamage.ResumeLayout(False)
        Me.pnlFrameDamage.PerformLayout()
        Me.pnlFrameDamageCost.ResumeLayout(False)
        Me.pnlFrameDamageCost.PerformLayout()
        Me.pnlSideLightMaterial.ResumeLayout(False)
        Me.pnlSideLightMaterial.PerformLayout()
        Me.pnlExcessiveHoles.ResumeLayout(False)
        Me.pnlExcessiveHoles.PerformLayout()
        Me.pnlExcessiveHolesCost.ResumeLayout(False)
        Me.pnlExcessiveHolesCost.PerformLayout()
        Me.pnlDryWall.ResumeLayout(False)
        Me.pnlDryWall.PerformLayout()
        Me.pnlDryWallCost.ResumeLayout(False)
        Me.pnlDryWallCost.PerformLayout()
        Me.pnlFrameMaterial.ResumeLayout(False)
        Me.pnlFrameMaterial.PerformLayout()
        Me.pnlFrameLabel.ResumeLayout(False)
        Me.pnlFrameLabel.PerformLayout()
        Me.pnlFrameLabelCondition.ResumeLayout(False)
        Me.pnlFrameLabelCondition.PerformLayout()
        Me.StartStep1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
