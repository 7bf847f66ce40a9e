<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Door_Vision_Items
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Door_Vision_Items))
        Me.drTxtLabour = New System.Windows.Forms.TextBox()
        Me.drTxtMaterial = New System.Windows.Forms.TextBox()
        Me.lblLabor = New System.Windows.Forms.Label()
        Me.lblMaterial = New System.Windows.Forms.Label()
        Me.drCompl = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.drGlass = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.drWire = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SupportInfo1 = New SurveyApp.SupportInfo()
        Me.SuspendLayout()
        '
        'drTxtLabour
        '
        Me.drTxtLabour.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtLabour.Location = New System.Drawing.Point(358, 37)
        Me.drTxtLabour.Name = "drTxtLabour"
        Me.drTxtLabour.Size = New System.Drawing.Size(42, 22)
        Me.drTxtLabour.TabIndex = 2
        Me.drTxtLabour.Text = "0"
        Me.drTxtLabour.Visible = False
        '
        'drTxtMaterial
        '
        Me.drTxtMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtMaterial.Location = New System.Drawing.Point(269, 36)
        Me.drTxtMaterial.Name = "drTxtMaterial"
        Me.drTxtMaterial.Size = New System.Drawing.Size(40, 22)
        Me.drTxtMaterial.TabIndex = 1
        Me.drTxtMaterial.Text = "0"
        Me.drTxtMaterial.Visible = False
        '
        'lblLabor
        '
        Me.lblLabor.AutoSize = True
        Me.lblLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabor.ForeColor = System.Drawing.Color.Black
        Me.lblLabor.Location = New System.Drawing.Point(313, 39)
        Me.lblLabor.Name = "lblLabor"
        Me.lblLabor.Size = New System.Drawing.Size(40, 16)
        Me.lblLabor.TabIndex = 181
        Me.lblLabor.Text = "Labor"
        Me.lblLabor.Visible = False
        '
        'lblMaterial
        '
        Me.lblMaterial.AutoSize = True
        Me.lblMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaterial.ForeColor = System.Drawing.Color.Black
        Me.lblMaterial.Location = New System.Drawing.Point(213, 39)
        Me.lblMaterial.Name = "lblMaterial"
        Me.lblMaterial.Size = New System.Drawing.Size(54, 16)
        Me.lblMaterial.TabIndex = 180
        Me.lblMaterial.Text = "Material"
        Me.lblMaterial.Visible = False
        '
        'drCompl
        '
        Me.drCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drCompl.FormattingEnabled = True
        Me.drCompl.Items.AddRange(New Object() {"C", "N/C", "Replace", "Coating"})
        Me.drCompl.Location = New System.Drawing.Point(112, 35)
        Me.drCompl.Name = "drCompl"
        Me.drCompl.Size = New System.Drawing.Size(94, 24)
        Me.drCompl.TabIndex = 0
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(46, 38)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(45, 16)
        Me.Label61.TabIndex = 178
        Me.Label61.Text = "Compl"
        '
        'drGlass
        '
        Me.drGlass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drGlass.FormattingEnabled = True
        Me.drGlass.Items.AddRange(New Object() {"Yes", "No"})
        Me.drGlass.Location = New System.Drawing.Point(304, 69)
        Me.drGlass.Name = "drGlass"
        Me.drGlass.Size = New System.Drawing.Size(96, 24)
        Me.drGlass.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(213, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 16)
        Me.Label30.TabIndex = 177
        Me.Label30.Text = "Glass Label"
        '
        'drWire
        '
        Me.drWire.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drWire.FormattingEnabled = True
        Me.drWire.Items.AddRange(New Object() {"Yes", "No"})
        Me.drWire.Location = New System.Drawing.Point(112, 69)
        Me.drWire.Name = "drWire"
        Me.drWire.Size = New System.Drawing.Size(94, 24)
        Me.drWire.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(18, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 16)
        Me.Label29.TabIndex = 176
        Me.Label29.Text = "Wire Glass"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(177, 116)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(94, 146)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 182
        '
        'Door_Vision_Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(442, 215)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.drTxtLabour)
        Me.Controls.Add(Me.drTxtMaterial)
        Me.Controls.Add(Me.lblLabor)
        Me.Controls.Add(Me.lblMaterial)
        Me.Controls.Add(Me.drCompl)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.drGlass)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.drWire)
        Me.Controls.Add(Me.Label29)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Door_Vision_Items"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Door VisionLight Items"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents drTxtLabour As System.Windows.Forms.TextBox
    Friend WithEvents drTxtMaterial As System.Windows.Forms.TextBox
    Friend WithEvents lblLabor As System.Windows.Forms.Label
    Friend WithEvents lblMaterial As System.Windows.Forms.Label
    Friend WithEvents drCompl As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents drGlass As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents drWire As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
End Class
