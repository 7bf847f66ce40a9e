<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorRow3SelectGlassType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorRow3SelectGlassType))
        Me.btnFilm = New System.Windows.Forms.Button()
        Me.btnLaminate = New System.Windows.Forms.Button()
        Me.btnWire = New System.Windows.Forms.Button()
        Me.btnCeramic = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnFilm
        '
        Me.btnFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilm.Location = New System.Drawing.Point(163, 39)
        Me.btnFilm.Name = "btnFilm"
        Me.btnFilm.Size = New System.Drawing.Size(75, 23)
        Me.btnFilm.TabIndex = 8
        Me.btnFilm.Text = "Film"
        Me.btnFilm.UseVisualStyleBackColor = True
        '
        'btnLaminate
        '
        Me.btnLaminate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaminate.Location = New System.Drawing.Point(48, 39)
        Me.btnLaminate.Name = "btnLaminate"
        Me.btnLaminate.Size = New System.Drawing.Size(75, 23)
        Me.btnLaminate.TabIndex = 7
        Me.btnLaminate.Text = "Laminate"
        Me.btnLaminate.UseVisualStyleBackColor = True
        '
        'btnWire
        '
        Me.btnWire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWire.Location = New System.Drawing.Point(163, 10)
        Me.btnWire.Name = "btnWire"
        Me.btnWire.Size = New System.Drawing.Size(75, 23)
        Me.btnWire.TabIndex = 6
        Me.btnWire.Text = "Wire"
        Me.btnWire.UseVisualStyleBackColor = True
        '
        'btnCeramic
        '
        Me.btnCeramic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCeramic.Location = New System.Drawing.Point(48, 10)
        Me.btnCeramic.Name = "btnCeramic"
        Me.btnCeramic.Size = New System.Drawing.Size(75, 23)
        Me.btnCeramic.TabIndex = 5
        Me.btnCeramic.Text = "Ceramic"
        Me.btnCeramic.UseVisualStyleBackColor = True
        '
        'DoorRow3SelectGlassType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnFilm)
        Me.Controls.Add(Me.btnLaminate)
        Me.Controls.Add(Me.btnWire)
        Me.Controls.Add(Me.btnCeramic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DoorRow3SelectGlassType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Row#3 - Glass Type"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFilm As System.Windows.Forms.Button
    Friend WithEvents btnLaminate As System.Windows.Forms.Button
    Friend WithEvents btnWire As System.Windows.Forms.Button
    Friend WithEvents btnCeramic As System.Windows.Forms.Button
End Class
