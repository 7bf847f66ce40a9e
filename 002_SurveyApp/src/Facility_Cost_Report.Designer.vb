<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Facility_Cost_Report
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
        Me.txtFacility = New System.Windows.Forms.TextBox
        Me.txtBldg = New System.Windows.Forms.TextBox
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.lblVesionMessage = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.txtFacility.Visible = False
        Me.txtFacility.Location = New System.Drawing.Point(12, 12)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(80, 20)
        Me.txtFacility.TabIndex = 0
        Me.txtBldg.Visible = False
        Me.txtBldg.Location = New System.Drawing.Point(100, 12)
        Me.txtBldg.Name = "txtBldg"
        Me.txtBldg.Size = New System.Drawing.Size(80, 20)
        Me.txtBldg.TabIndex = 1
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(12, 40)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(992, 615)
        Me.CrystalReportViewer1.TabIndex = 2
        Me.lblVesionMessage.AutoSize = True
        Me.lblVesionMessage.Location = New System.Drawing.Point(355, 668)
        Me.lblVesionMessage.Name = "lblVesionMessage"
        Me.lblVesionMessage.TabIndex = 3
        Me.btnClose.Location = New System.Drawing.Point(929, 663)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.txtBldg)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.lblVesionMessage)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "Facility_Cost_Report"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Budget Summary Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFacility As System.Windows.Forms.TextBox
    Friend WithEvents txtBldg As System.Windows.Forms.TextBox
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents lblVesionMessage As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
