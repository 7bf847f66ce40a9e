<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow1SelectFrameType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrameRow1SelectFrameType))
        Me.btnDutch = New System.Windows.Forms.Button()
        Me.btnPair = New System.Windows.Forms.Button()
        Me.btnDoubleEgress = New System.Windows.Forms.Button()
        Me.btnSingle = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnDutch
        '
        Me.btnDutch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDutch.Location = New System.Drawing.Point(143, 37)
        Me.btnDutch.Name = "btnDutch"
        Me.btnDutch.Size = New System.Drawing.Size(100, 23)
        Me.btnDutch.TabIndex = 3
        Me.btnDutch.Text = "Dutch"
        Me.btnDutch.UseVisualStyleBackColor = True
        '
        'btnPair
        '
        Me.btnPair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPair.Location = New System.Drawing.Point(143, 8)
        Me.btnPair.Name = "btnPair"
        Me.btnPair.Size = New System.Drawing.Size(100, 23)
        Me.btnPair.TabIndex = 1
        Me.btnPair.Text = "Pair"
        Me.btnPair.UseVisualStyleBackColor = True
        '
        'btnDoubleEgress
        '
        Me.btnDoubleEgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleEgress.Location = New System.Drawing.Point(19, 37)
        Me.btnDoubleEgress.Name = "btnDoubleEgress"
        Me.btnDoubleEgress.Size = New System.Drawing.Size(100, 23)
        Me.btnDoubleEgress.TabIndex = 2
        Me.btnDoubleEgress.Text = "Dual Egress"
        Me.btnDoubleEgress.UseVisualStyleBackColor = True
        '
        'btnSingle
        '
        Me.btnSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSingle.Location = New System.Drawing.Point(19, 8)
        Me.btnSingle.Name = "btnSingle"
        Me.btnSingle.Size = New System.Drawing.Size(100, 23)
        Me.btnSingle.TabIndex = 0
        Me.btnSingle.Text = "Single"
        Me.btnSingle.UseVisualStyleBackColor = True
        '
        'FrameRow1SelectFrameType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(269, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSingle)
        Me.Controls.Add(Me.btnDoubleEgress)
        Me.Controls.Add(Me.btnPair)
        Me.Controls.Add(Me.btnDutch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrameRow1SelectFrameType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#1 -  Type"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDutch As System.Windows.Forms.Button
    Friend WithEvents btnPair As System.Windows.Forms.Button
    Friend WithEvents btnDoubleEgress As System.Windows.Forms.Button
    Friend WithEvents btnSingle As System.Windows.Forms.Button
End Class
