<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Syncprocess
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpDirection = New System.Windows.Forms.GroupBox
        Me.rdoToDesktop = New System.Windows.Forms.RadioButton
        Me.rdoToHandheld = New System.Windows.Forms.RadioButton
        Me.grpScope = New System.Windows.Forms.GroupBox
        Me.rdoEverything = New System.Windows.Forms.RadioButton
        Me.rdoAllFacilities = New System.Windows.Forms.RadioButton
        Me.rdoFacility = New System.Windows.Forms.RadioButton
        Me.txtFacility = New System.Windows.Forms.TextBox
        Me.btnSync = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.grpDirection.Controls.Add(Me.rdoToDesktop)
        Me.grpDirection.Controls.Add(Me.rdoToHandheld)
        Me.grpDirection.Location = New System.Drawing.Point(12, 12)
        Me.grpDirection.Name = "grpDirection"
        Me.grpDirection.Size = New System.Drawing.Size(360, 70)
        Me.grpDirection.TabIndex = 0
        Me.grpDirection.Text = "Direction"
        Me.rdoToDesktop.AutoSize = True
        Me.rdoToDesktop.Checked = True
        Me.rdoToDesktop.Location = New System.Drawing.Point(12, 20)
        Me.rdoToDesktop.Name = "rdoToDesktop"
        Me.rdoToDesktop.TabIndex = 1
        Me.rdoToDesktop.Text = "Handheld to desktop"
        Me.rdoToHandheld.AutoSize = True
        Me.rdoToHandheld.Location = New System.Drawing.Point(12, 43)
        Me.rdoToHandheld.Name = "rdoToHandheld"
        Me.rdoToHandheld.TabIndex = 2
        Me.rdoToHandheld.Text = "Desktop to handheld"
        Me.grpScope.Controls.Add(Me.rdoEverything)
        Me.grpScope.Controls.Add(Me.rdoAllFacilities)
        Me.grpScope.Controls.Add(Me.rdoFacility)
        Me.grpScope.Controls.Add(Me.txtFacility)
        Me.grpScope.Location = New System.Drawing.Point(12, 90)
        Me.grpScope.Name = "grpScope"
        Me.grpScope.Size = New System.Drawing.Size(360, 95)
        Me.grpScope.TabIndex = 3
        Me.grpScope.Text = "Facilities"
        Me.rdoEverything.AutoSize = True
        Me.rdoEverything.Checked = True
        Me.rdoEverything.Location = New System.Drawing.Point(12, 20)
        Me.rdoEverything.Name = "rdoEverything"
        Me.rdoEverything.TabIndex = 4
        Me.rdoEverything.Text = "All facilities and lookup lists"
        Me.rdoAllFacilities.AutoSize = True
        Me.rdoAllFacilities.Location = New System.Drawing.Point(12, 43)
        Me.rdoAllFacilities.Name = "rdoAllFacilities"
        Me.rdoAllFacilities.TabIndex = 5
        Me.rdoAllFacilities.Text = "All facilities"
        Me.rdoFacility.AutoSize = True
        Me.rdoFacility.Location = New System.Drawing.Point(12, 66)
        Me.rdoFacility.Name = "rdoFacility"
        Me.rdoFacility.TabIndex = 6
        Me.rdoFacility.Text = "Facility code"
        Me.txtFacility.Location = New System.Drawing.Point(118, 65)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(120, 20)
        Me.txtFacility.TabIndex = 7
        Me.btnSync.Location = New System.Drawing.Point(216, 195)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(75, 23)
        Me.btnSync.TabIndex = 8
        Me.btnSync.Text = "Synchronize"
        Me.btnClose.Location = New System.Drawing.Point(297, 195)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 200)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 10
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 230)
        Me.Controls.Add(Me.grpDirection)
        Me.Controls.Add(Me.grpScope)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Syncprocess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Synchronize"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpDirection As System.Windows.Forms.GroupBox
    Friend WithEvents rdoToDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents rdoToHandheld As System.Windows.Forms.RadioButton
    Friend WithEvents grpScope As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEverything As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAllFacilities As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFacility As System.Windows.Forms.RadioButton
    Friend WithEvents txtFacility As System.Windows.Forms.TextBox
    Friend WithEvents btnSync As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
