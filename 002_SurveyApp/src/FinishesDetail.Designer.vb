<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinishesDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinishesDetail))
        Me.txtFinishes = New System.Windows.Forms.TextBox
        Me.lblFinishes = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SupportInfo1 = New SupportInfo
        Me.SuspendLayout()
        '
        'txtFinishes
        '
        Me.txtFinishes.Location = New System.Drawing.Point(122, 16)
        Me.txtFinishes.Name = "txtFinishes"
        Me.txtFinishes.Size = New System.Drawing.Size(134, 20)
        Me.txtFinishes.TabIndex = 0
        '
        'lblFinishes
        '
        Me.lblFinishes.AutoSize = True
        Me.lblFinishes.Location = New System.Drawing.Point(39, 19)
        Me.lblFinishes.Name = "lblFinishes"
        Me.lblFinishes.Size = New System.Drawing.Size(60, 13)
        Me.lblFinishes.TabIndex = 1
        Me.lblFinishes.Text = "Desctiption"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(57, 52)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(163, 52)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(27, 81)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 3
        '
        'FinishesDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(300, 146)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblFinishes)
        Me.Controls.Add(Me.txtFinishes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FinishesDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finishes Detail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFinishes As System.Windows.Forms.TextBox
    Friend WithEvents lblFinishes As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SupportInfo
End Class
