<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PairHardware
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
        Me.cmbPairHwAdjustment = New System.Windows.Forms.ComboBox
        Me.lblPairHwAdjustment = New System.Windows.Forms.Label
        Me.pairCompl = New System.Windows.Forms.ComboBox
        Me.lblPairHwCompl = New System.Windows.Forms.Label
        Me.hrdpairFinishes = New System.Windows.Forms.ComboBox
        Me.lblPairHwFinishes = New System.Windows.Forms.Label
        Me.hrdPair = New System.Windows.Forms.ComboBox
        Me.lblPairHw = New System.Windows.Forms.Label
        Me.HrdPin = New System.Windows.Forms.ComboBox
        Me.lblFirepin = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.hrdpairLabor = New System.Windows.Forms.TextBox
        Me.hrdpairCost = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cmbPairHwAdjustment
        '
        Me.cmbPairHwAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPairHwAdjustment.FormattingEnabled = True
        Me.cmbPairHwAdjustment.Location = New System.Drawing.Point(681, 42)
        Me.cmbPairHwAdjustment.Name = "cmbPairHwAdjustment"
        Me.cmbPairHwAdjustment.Size = New System.Drawing.Size(64, 24)
        Me.cmbPairHwAdjustment.TabIndex = 333
        Me.cmbPairHwAdjustment.Visible = False
        '
        'lblPairHwAdjustment
        '
        Me.lblPairHwAdjustment.AutoSize = True
        Me.lblPairHwAdjustment.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblPairHwAdjustment.ForeColor = System.Drawing.Color.Black
        Me.lblPairHwAdjustment.Location = New System.Drawing.Point(606, 46)
        Me.lblPairHwAdjustment.Name = "lblPairHwAdjustment"
        Me.lblPairHwAdjustment.Size = New System.Drawing.Size(74, 16)
        Me.lblPairHwAdjustment.TabIndex = 332
        Me.lblPairHwAdjustment.Text = "Adjustment"
        Me.lblPairHwAdjustment.Visible = False
        '
        'pairCompl
        '
        Me.pairCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pairCompl.FormattingEnabled = True
        Me.pairCompl.Items.AddRange(New Object() {"C", "N/C", "Adj", "R"})
        Me.pairCompl.Location = New System.Drawing.Point(541, 41)
        Me.pairCompl.Name = "pairCompl"
        Me.pairCompl.Size = New System.Drawing.Size(58, 24)
        Me.pairCompl.TabIndex = 337
        '
        'lblPairHwCompl
        '
        Me.lblPairHwCompl.AutoSize = True
        Me.lblPairHwCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHwCompl.ForeColor = System.Drawing.Color.Black
        Me.lblPairHwCompl.Location = New System.Drawing.Point(497, 45)
        Me.lblPairHwCompl.Name = "lblPairHwCompl"
        Me.lblPairHwCompl.Size = New System.Drawing.Size(45, 16)
        Me.lblPairHwCompl.TabIndex = 331
        Me.lblPairHwCompl.Text = "Compl"
        '
        'hrdpairFinishes
        '
        Me.hrdpairFinishes.DisplayMember = "id"
        Me.hrdpairFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairFinishes.FormattingEnabled = True
        Me.hrdpairFinishes.Location = New System.Drawing.Point(342, 41)
        Me.hrdpairFinishes.Name = "hrdpairFinishes"
        Me.hrdpairFinishes.Size = New System.Drawing.Size(154, 24)
        Me.hrdpairFinishes.TabIndex = 335
        '
        'lblPairHwFinishes
        '
        Me.lblPairHwFinishes.AutoSize = True
        Me.lblPairHwFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHwFinishes.ForeColor = System.Drawing.Color.Black
        Me.lblPairHwFinishes.Location = New System.Drawing.Point(288, 45)
        Me.lblPairHwFinishes.Name = "lblPairHwFinishes"
        Me.lblPairHwFinishes.Size = New System.Drawing.Size(57, 16)
        Me.lblPairHwFinishes.TabIndex = 330
        Me.lblPairHwFinishes.Text = "Finishes"
        '
        'hrdPair
        '
        Me.hrdPair.DisplayMember = "id"
        Me.hrdPair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdPair.FormattingEnabled = True
        Me.hrdPair.Location = New System.Drawing.Point(108, 40)
        Me.hrdPair.Name = "hrdPair"
        Me.hrdPair.Size = New System.Drawing.Size(175, 24)
        Me.hrdPair.TabIndex = 334
        '
        'lblPairHw
        '
        Me.lblPairHw.AutoSize = True
        Me.lblPairHw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHw.ForeColor = System.Drawing.Color.Black
        Me.lblPairHw.Location = New System.Drawing.Point(18, 44)
        Me.lblPairHw.Name = "lblPairHw"
        Me.lblPairHw.Size = New System.Drawing.Size(89, 16)
        Me.lblPairHw.TabIndex = 329
        Me.lblPairHw.Text = "Pair Hardware"
        '
        'HrdPin
        '
        Me.HrdPin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdPin.FormattingEnabled = True
        Me.HrdPin.Items.AddRange(New Object() {"Yes", "No"})
        Me.HrdPin.Location = New System.Drawing.Point(820, 43)
        Me.HrdPin.Name = "HrdPin"
        Me.HrdPin.Size = New System.Drawing.Size(60, 24)
        Me.HrdPin.TabIndex = 338
        '
        'lblFirepin
        '
        Me.lblFirepin.AutoSize = True
        Me.lblFirepin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirepin.ForeColor = System.Drawing.Color.Black
        Me.lblFirepin.Location = New System.Drawing.Point(765, 47)
        Me.lblFirepin.Name = "lblFirepin"
        Me.lblFirepin.Size = New System.Drawing.Size(53, 16)
        Me.lblFirepin.TabIndex = 328
        Me.lblFirepin.Text = "Fire Pin"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(352, 115)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 432
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(436, 115)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 431
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'hrdpairLabor
        '
        Me.hrdpairLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairLabor.Location = New System.Drawing.Point(692, 42)
        Me.hrdpairLabor.MaxLength = 4
        Me.hrdpairLabor.Name = "hrdpairLabor"
        Me.hrdpairLabor.Size = New System.Drawing.Size(49, 22)
        Me.hrdpairLabor.TabIndex = 436
        '
        'hrdpairCost
        '
        Me.hrdpairCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairCost.Location = New System.Drawing.Point(609, 42)
        Me.hrdpairCost.MaxLength = 4
        Me.hrdpairCost.Name = "hrdpairCost"
        Me.hrdpairCost.Size = New System.Drawing.Size(49, 22)
        Me.hrdpairCost.TabIndex = 435
        '
        'PairHardware
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(899, 184)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbPairHwAdjustment)
        Me.Controls.Add(Me.lblPairHwAdjustment)
        Me.Controls.Add(Me.hrdpairLabor)
        Me.Controls.Add(Me.hrdpairCost)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pairCompl)
        Me.Controls.Add(Me.lblPairHwCompl)
        Me.Controls.Add(Me.hrdpairFinishes)
        Me.Controls.Add(Me.lblPairHwFinishes)
        Me.Controls.Add(Me.hrdPair)
        Me.Controls.Add(Me.lblPairHw)
        Me.Controls.Add(Me.HrdPin)
        Me.Controls.Add(Me.lblFirepin)
        Me.Name = "PairHardware"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PairHardware"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPairHwAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHwAdjustment As System.Windows.Forms.Label
    Friend WithEvents pairCompl As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHwCompl As System.Windows.Forms.Label
    Friend WithEvents hrdpairFinishes As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHwFinishes As System.Windows.Forms.Label
    Friend WithEvents hrdPair As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHw As System.Windows.Forms.Label
    Friend WithEvents HrdPin As System.Windows.Forms.ComboBox
    Friend WithEvents lblFirepin As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents hrdpairLabor As System.Windows.Forms.TextBox
    Friend WithEvents hrdpairCost As System.Windows.Forms.TextBox
End Class
