<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectFinishes1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectFinishes1))
        Me.btn613DarkOxidizedSatinBronze = New System.Windows.Forms.Button
        Me.btn612SatinBronze = New System.Windows.Forms.Button
        Me.btn606SatinBrass = New System.Windows.Forms.Button
        Me.btn605BrightBrass = New System.Windows.Forms.Button
        Me.btn625BrightChrome = New System.Windows.Forms.Button
        Me.btn626SatinChrome = New System.Windows.Forms.Button
        Me.btn629BrightStainless = New System.Windows.Forms.Button
        Me.btnSatinStainless = New System.Windows.Forms.Button
        Me.btnNA = New System.Windows.Forms.Button
        Me.btnPaintGrade = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn613DarkOxidizedSatinBronze
        '
        Me.btn613DarkOxidizedSatinBronze.Location = New System.Drawing.Point(15, 35)
        Me.btn613DarkOxidizedSatinBronze.Name = "btn613DarkOxidizedSatinBronze"
        Me.btn613DarkOxidizedSatinBronze.Size = New System.Drawing.Size(137, 23)
        Me.btn613DarkOxidizedSatinBronze.TabIndex = 3
        Me.btn613DarkOxidizedSatinBronze.Tag = "613 – Dark Oxidized Satin Bronze, Oil Rubbed"
        Me.btn613DarkOxidizedSatinBronze.Text = "613 – Dark Oxidized Satin Bronze, Oil Rubbed"
        Me.btn613DarkOxidizedSatinBronze.UseVisualStyleBackColor = True
        '
        'btn612SatinBronze
        '
        Me.btn612SatinBronze.Location = New System.Drawing.Point(306, 6)
        Me.btn612SatinBronze.Name = "btn612SatinBronze"
        Me.btn612SatinBronze.Size = New System.Drawing.Size(137, 23)
        Me.btn612SatinBronze.TabIndex = 2
        Me.btn612SatinBronze.Tag = "612 – Satin Bronze"
        Me.btn612SatinBronze.Text = "612 – Satin Bronze"
        Me.btn612SatinBronze.UseVisualStyleBackColor = True
        '
        'btn606SatinBrass
        '
        Me.btn606SatinBrass.Location = New System.Drawing.Point(159, 6)
        Me.btn606SatinBrass.Name = "btn606SatinBrass"
        Me.btn606SatinBrass.Size = New System.Drawing.Size(137, 23)
        Me.btn606SatinBrass.TabIndex = 1
        Me.btn606SatinBrass.Tag = "606 – Satin Brass"
        Me.btn606SatinBrass.Text = "606 – Satin Brass"
        Me.btn606SatinBrass.UseVisualStyleBackColor = True
        '
        'btn605BrightBrass
        '
        Me.btn605BrightBrass.Location = New System.Drawing.Point(15, 6)
        Me.btn605BrightBrass.Name = "btn605BrightBrass"
        Me.btn605BrightBrass.Size = New System.Drawing.Size(137, 23)
        Me.btn605BrightBrass.TabIndex = 0
        Me.btn605BrightBrass.Tag = "605 – Bright Brass"
        Me.btn605BrightBrass.Text = "605 – Bright Brass"
        Me.btn605BrightBrass.UseVisualStyleBackColor = True
        '
        'btn625BrightChrome
        '
        Me.btn625BrightChrome.Location = New System.Drawing.Point(159, 35)
        Me.btn625BrightChrome.Name = "btn625BrightChrome"
        Me.btn625BrightChrome.Size = New System.Drawing.Size(137, 23)
        Me.btn625BrightChrome.TabIndex = 4
        Me.btn625BrightChrome.Tag = "625 – Bright Chrome"
        Me.btn625BrightChrome.Text = "625 – Bright Chrome"
        Me.btn625BrightChrome.UseVisualStyleBackColor = True
        '
        'btn626SatinChrome
        '
        Me.btn626SatinChrome.Location = New System.Drawing.Point(306, 35)
        Me.btn626SatinChrome.Name = "btn626SatinChrome"
        Me.btn626SatinChrome.Size = New System.Drawing.Size(137, 23)
        Me.btn626SatinChrome.TabIndex = 5
        Me.btn626SatinChrome.Tag = "626 – Satin Chrome"
        Me.btn626SatinChrome.Text = "626 – Satin Chrome"
        Me.btn626SatinChrome.UseVisualStyleBackColor = True
        '
        'btn629BrightStainless
        '
        Me.btn629BrightStainless.Location = New System.Drawing.Point(15, 64)
        Me.btn629BrightStainless.Name = "btn629BrightStainless"
        Me.btn629BrightStainless.Size = New System.Drawing.Size(137, 23)
        Me.btn629BrightStainless.TabIndex = 6
        Me.btn629BrightStainless.Tag = "629 – Bright Stainless"
        Me.btn629BrightStainless.Text = "629 – Bright Stainless"
        Me.btn629BrightStainless.UseVisualStyleBackColor = True
        '
        'btnSatinStainless
        '
        Me.btnSatinStainless.Location = New System.Drawing.Point(158, 64)
        Me.btnSatinStainless.Name = "btnSatinStainless"
        Me.btnSatinStainless.Size = New System.Drawing.Size(137, 23)
        Me.btnSatinStainless.TabIndex = 7
        Me.btnSatinStainless.Tag = "630 – Satin Stainless"
        Me.btnSatinStainless.Text = "630 – Satin Stainless"
        Me.btnSatinStainless.UseVisualStyleBackColor = True
        '
        'btnNA
        '
        Me.btnNA.Location = New System.Drawing.Point(306, 64)
        Me.btnNA.Name = "btnNA"
        Me.btnNA.Size = New System.Drawing.Size(137, 23)
        Me.btnNA.TabIndex = 8
        Me.btnNA.Tag = "N/A"
        Me.btnNA.Text = "N/A"
        Me.btnNA.UseVisualStyleBackColor = True
        '
        'btnPaintGrade
        '
        Me.btnPaintGrade.Location = New System.Drawing.Point(15, 94)
        Me.btnPaintGrade.Name = "btnPaintGrade"
        Me.btnPaintGrade.Size = New System.Drawing.Size(137, 23)
        Me.btnPaintGrade.TabIndex = 9
        Me.btnPaintGrade.Tag = "Paint Grade"
        Me.btnPaintGrade.Text = "Paint Grade"
        Me.btnPaintGrade.UseVisualStyleBackColor = True
        '
        'SelectFinishes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(453, 124)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPaintGrade)
        Me.Controls.Add(Me.btnNA)
        Me.Controls.Add(Me.btnSatinStainless)
        Me.Controls.Add(Me.btn629BrightStainless)
        Me.Controls.Add(Me.btn626SatinChrome)
        Me.Controls.Add(Me.btn625BrightChrome)
        Me.Controls.Add(Me.btn613DarkOxidizedSatinBronze)
        Me.Controls.Add(Me.btn612SatinBronze)
        Me.Controls.Add(Me.btn606SatinBrass)
        Me.Controls.Add(Me.btn605BrightBrass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectFinishes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Finishes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn613DarkOxidizedSatinBronze As System.Windows.Forms.Button
    Friend WithEvents btn612SatinBronze As System.Windows.Forms.Button
    Friend WithEvents btn606SatinBrass As System.Windows.Forms.Button
    Friend WithEvents btn605BrightBrass As System.Windows.Forms.Button
    Friend WithEvents btn625BrightChrome As System.Windows.Forms.Button
    Friend WithEvents btn626SatinChrome As System.Windows.Forms.Button
    Friend WithEvents btn629BrightStainless As System.Windows.Forms.Button
    Friend WithEvents btnSatinStainless As System.Windows.Forms.Button
    Friend WithEvents btnNA As System.Windows.Forms.Button
    Friend WithEvents btnPaintGrade As System.Windows.Forms.Button
End Class
