<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectForHwCloser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectForHwCloser))
        Me.btnAlarmHoldOpen = New System.Windows.Forms.Button
        Me.btnOther = New System.Windows.Forms.Button
        Me.btnNone = New System.Windows.Forms.Button
        Me.btnClosure = New System.Windows.Forms.Button
        Me.btnPivot = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnAlarmHoldOpen
        '
        Me.btnAlarmHoldOpen.Location = New System.Drawing.Point(20, 35)
        Me.btnAlarmHoldOpen.Name = "btnAlarmHoldOpen"
        Me.btnAlarmHoldOpen.Size = New System.Drawing.Size(109, 23)
        Me.btnAlarmHoldOpen.TabIndex = 7
        Me.btnAlarmHoldOpen.Text = "Alarm Hold Open"
        Me.btnAlarmHoldOpen.UseVisualStyleBackColor = True
        '
        'btnOther
        '
        Me.btnOther.Location = New System.Drawing.Point(260, 6)
        Me.btnOther.Name = "btnOther"
        Me.btnOther.Size = New System.Drawing.Size(109, 23)
        Me.btnOther.TabIndex = 6
        Me.btnOther.Text = "Other"
        Me.btnOther.UseVisualStyleBackColor = True
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(140, 6)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(109, 23)
        Me.btnNone.TabIndex = 5
        Me.btnNone.Text = "None"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnClosure
        '
        Me.btnClosure.Location = New System.Drawing.Point(20, 6)
        Me.btnClosure.Name = "btnClosure"
        Me.btnClosure.Size = New System.Drawing.Size(109, 23)
        Me.btnClosure.TabIndex = 4
        Me.btnClosure.Text = "Closure"
        Me.btnClosure.UseVisualStyleBackColor = True
        '
        'btnPivot
        '
        Me.btnPivot.Location = New System.Drawing.Point(140, 35)
        Me.btnPivot.Name = "btnPivot"
        Me.btnPivot.Size = New System.Drawing.Size(109, 23)
        Me.btnPivot.TabIndex = 8
        Me.btnPivot.Text = "Pivot"
        Me.btnPivot.UseVisualStyleBackColor = True
        '
        'SelectForHwCloser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(387, 67)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPivot)
        Me.Controls.Add(Me.btnAlarmHoldOpen)
        Me.Controls.Add(Me.btnOther)
        Me.Controls.Add(Me.btnNone)
        Me.Controls.Add(Me.btnClosure)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectForHwCloser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#2 - Hardware Closer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAlarmHoldOpen As System.Windows.Forms.Button
    Friend WithEvents btnOther As System.Windows.Forms.Button
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnClosure As System.Windows.Forms.Button
    Friend WithEvents btnPivot As System.Windows.Forms.Button
End Class
