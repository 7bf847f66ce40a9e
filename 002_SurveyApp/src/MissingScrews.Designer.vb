<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MissingScrews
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MissingScrews))
        Me.btnClose = New System.Windows.Forms.Button
        Me.cmbMissingScrewCloser = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewDoorBottom = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewProtection = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewThreshold = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewSmokeSeal = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewLock = New System.Windows.Forms.ComboBox
        Me.cmbMissingScrewHinge = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SupportInfo1 = New SurveyApp.SupportInfo
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbMissingScrewAstragal = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(138, 256)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'cmbMissingScrewCloser
        '
        Me.cmbMissingScrewCloser.FormattingEnabled = True
        Me.cmbMissingScrewCloser.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewCloser.Location = New System.Drawing.Point(188, 10)
        Me.cmbMissingScrewCloser.Name = "cmbMissingScrewCloser"
        Me.cmbMissingScrewCloser.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewCloser.TabIndex = 2
        '
        'cmbMissingScrewDoorBottom
        '
        Me.cmbMissingScrewDoorBottom.FormattingEnabled = True
        Me.cmbMissingScrewDoorBottom.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewDoorBottom.Location = New System.Drawing.Point(188, 134)
        Me.cmbMissingScrewDoorBottom.Name = "cmbMissingScrewDoorBottom"
        Me.cmbMissingScrewDoorBottom.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewDoorBottom.TabIndex = 3
        '
        'cmbMissingScrewProtection
        '
        Me.cmbMissingScrewProtection.FormattingEnabled = True
        Me.cmbMissingScrewProtection.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewProtection.Location = New System.Drawing.Point(188, 103)
        Me.cmbMissingScrewProtection.Name = "cmbMissingScrewProtection"
        Me.cmbMissingScrewProtection.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewProtection.TabIndex = 4
        '
        'cmbMissingScrewThreshold
        '
        Me.cmbMissingScrewThreshold.FormattingEnabled = True
        Me.cmbMissingScrewThreshold.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewThreshold.Location = New System.Drawing.Point(188, 165)
        Me.cmbMissingScrewThreshold.Name = "cmbMissingScrewThreshold"
        Me.cmbMissingScrewThreshold.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewThreshold.TabIndex = 5
        '
        'cmbMissingScrewSmokeSeal
        '
        Me.cmbMissingScrewSmokeSeal.FormattingEnabled = True
        Me.cmbMissingScrewSmokeSeal.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewSmokeSeal.Location = New System.Drawing.Point(188, 224)
        Me.cmbMissingScrewSmokeSeal.Name = "cmbMissingScrewSmokeSeal"
        Me.cmbMissingScrewSmokeSeal.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewSmokeSeal.TabIndex = 6
        '
        'cmbMissingScrewLock
        '
        Me.cmbMissingScrewLock.FormattingEnabled = True
        Me.cmbMissingScrewLock.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewLock.Location = New System.Drawing.Point(188, 72)
        Me.cmbMissingScrewLock.Name = "cmbMissingScrewLock"
        Me.cmbMissingScrewLock.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewLock.TabIndex = 7
        '
        'cmbMissingScrewHinge
        '
        Me.cmbMissingScrewHinge.FormattingEnabled = True
        Me.cmbMissingScrewHinge.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewHinge.Location = New System.Drawing.Point(188, 41)
        Me.cmbMissingScrewHinge.Name = "cmbMissingScrewHinge"
        Me.cmbMissingScrewHinge.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewHinge.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(126, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Closer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 225)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Screw on smoke seal"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(101, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Threshold"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(85, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Door Bottom"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(101, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Protection"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(138, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Lock"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(130, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Hinge"
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(43, 286)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(252, 64)
        Me.SupportInfo1.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(101, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Astragal "
        '
        'cmbMissingScrewAstragal
        '
        Me.cmbMissingScrewAstragal.FormattingEnabled = True
        Me.cmbMissingScrewAstragal.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbMissingScrewAstragal.Location = New System.Drawing.Point(188, 195)
        Me.cmbMissingScrewAstragal.Name = "cmbMissingScrewAstragal"
        Me.cmbMissingScrewAstragal.Size = New System.Drawing.Size(121, 21)
        Me.cmbMissingScrewAstragal.TabIndex = 17
        '
        'MissingScrews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(332, 356)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbMissingScrewAstragal)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMissingScrewHinge)
        Me.Controls.Add(Me.cmbMissingScrewLock)
        Me.Controls.Add(Me.cmbMissingScrewSmokeSeal)
        Me.Controls.Add(Me.cmbMissingScrewThreshold)
        Me.Controls.Add(Me.cmbMissingScrewProtection)
        Me.Controls.Add(Me.cmbMissingScrewDoorBottom)
        Me.Controls.Add(Me.cmbMissingScrewCloser)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MissingScrews"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Row#11 - Missing Screws"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmbMissingScrewCloser As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewDoorBottom As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewProtection As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewThreshold As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewSmokeSeal As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewLock As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMissingScrewHinge As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbMissingScrewAstragal As System.Windows.Forms.ComboBox
End Class
