Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrameRow5SelectDescription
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrameRow5SelectDescription))
        Me.btn60Min = New System.Windows.Forms.Button
        Me.btn45Min = New System.Windows.Forms.Button
        Me.btn30Min = New System.Windows.Forms.Button
        Me.btn15Min = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn60Min
        '
        Me.btn60Min.Location = New System.Drawing.Point(164, 40)
        Me.btn60Min.Name = "btn60Min"
        Me.btn60Min.Size = New System.Drawing.Size(75, 23)
        Me.btn60Min.TabIndex = 7
        Me.btn60Min.Text = "45-60 min"
        Me.btn60Min.UseVisualStyleBackColor = True
        '
        'btn45Min
        '
        Me.btn45Min.Location = New System.Drawing.Point(55, 40)
        Me.btn45Min.Name = "btn45Min"
        Me.btn45Min.Size = New System.Drawing.Size(75, 23)
        Me.btn45Min.TabIndex = 6
        Me.btn45Min.Text = "30-45 min"
        Me.btn45Min.UseVisualStyleBackColor = True
        '
        'btn30Min
        '
        Me.btn30Min.Location = New System.Drawing.Point(164, 11)
        Me.btn30Min.Name = "btn30Min"
        Me.btn30Min.Size = New System.Drawing.Size(75, 23)
        Me.btn30Min.TabIndex = 5
        Me.btn30Min.Text = "15-30 min"
        Me.btn30Min.UseVisualStyleBackColor = True
        '
        'btn15Min
        '
        Me.btn15Min.Location = New System.Drawing.Point(55, 11)
        Me.btn15Min.Name = "btn15Min"
        Me.btn15Min.Size = New System.Drawing.Size(75, 23)
        Me.btn15Min.TabIndex = 4
        Me.btn15Min.Text = "0-15 min"
        Me.btn15Min.UseVisualStyleBackColor = True
        '
        'FrameRow5SelectDescription
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn60Min)
        Me.Controls.Add(Me.btn45Min)
        Me.Controls.Add(Me.btn30Min)
        Me.Controls.Add(Me.btn15Min)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrameRow5SelectDescription"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#5 - Description"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn60Min As System.Windows.Forms.Button
    Friend WithEvents btn45Min As System.Windows.Forms.Button
    Friend WithEvents btn30Min As System.Windows.Forms.Button
    Friend WithEvents btn15Min As System.Windows.Forms.Button
End Class
