<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChips))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelGrandTotal = New System.Windows.Forms.Label()
        Me.udChipNum = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxGrandTotal = New System.Windows.Forms.TextBox()
        Me.SamplePanel = New System.Windows.Forms.Panel()
        Me.SampleLabelNoImage = New System.Windows.Forms.Label()
        Me.PictureBoxChip = New System.Windows.Forms.PictureBox()
        Me.TextBoxSampleTotal = New System.Windows.Forms.TextBox()
        Me.UDSampleChipQuantity = New System.Windows.Forms.NumericUpDown()
        Me.UDSampleChipValue = New System.Windows.Forms.NumericUpDown()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.LabelQuantity = New System.Windows.Forms.Label()
        Me.LabelValue = New System.Windows.Forms.Label()
        CType(Me.udChipNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SamplePanel.SuspendLayout()
        CType(Me.PictureBoxChip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDSampleChipQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDSampleChipValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(10, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 13)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "Number of chips"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGrandTotal
        '
        Me.LabelGrandTotal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGrandTotal.ForeColor = System.Drawing.Color.White
        Me.LabelGrandTotal.Location = New System.Drawing.Point(10, 343)
        Me.LabelGrandTotal.Name = "LabelGrandTotal"
        Me.LabelGrandTotal.Size = New System.Drawing.Size(80, 13)
        Me.LabelGrandTotal.TabIndex = 104
        Me.LabelGrandTotal.Text = "Grand Total"
        Me.LabelGrandTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udChipNum
        '
        Me.udChipNum.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.udChipNum.Location = New System.Drawing.Point(120, 29)
        Me.udChipNum.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udChipNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udChipNum.Name = "udChipNum"
        Me.udChipNum.Size = New System.Drawing.Size(42, 20)
        Me.udChipNum.TabIndex = 134
        Me.udChipNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TextBoxGrandTotal
        '
        Me.TextBoxGrandTotal.BackColor = System.Drawing.Color.Silver
        Me.TextBoxGrandTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGrandTotal.Location = New System.Drawing.Point(96, 340)
        Me.TextBoxGrandTotal.Name = "TextBoxGrandTotal"
        Me.TextBoxGrandTotal.ReadOnly = True
        Me.TextBoxGrandTotal.Size = New System.Drawing.Size(166, 22)
        Me.TextBoxGrandTotal.TabIndex = 138
        Me.TextBoxGrandTotal.Text = "$0"
        Me.TextBoxGrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SamplePanel
        '
        Me.SamplePanel.Controls.Add(Me.SampleLabelNoImage)
        Me.SamplePanel.Controls.Add(Me.PictureBoxChip)
        Me.SamplePanel.Controls.Add(Me.TextBoxSampleTotal)
        Me.SamplePanel.Controls.Add(Me.UDSampleChipQuantity)
        Me.SamplePanel.Controls.Add(Me.UDSampleChipValue)
        Me.SamplePanel.Location = New System.Drawing.Point(50, 83)
        Me.SamplePanel.Name = "SamplePanel"
        Me.SamplePanel.Size = New System.Drawing.Size(110, 210)
        Me.SamplePanel.TabIndex = 143
        Me.SamplePanel.Visible = False
        '
        'SampleLabelNoImage
        '
        Me.SampleLabelNoImage.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelNoImage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelNoImage.ForeColor = System.Drawing.Color.White
        Me.SampleLabelNoImage.Location = New System.Drawing.Point(22, 34)
        Me.SampleLabelNoImage.Name = "SampleLabelNoImage"
        Me.SampleLabelNoImage.Size = New System.Drawing.Size(65, 45)
        Me.SampleLabelNoImage.TabIndex = 146
        Me.SampleLabelNoImage.Text = "No image Click to select"
        Me.SampleLabelNoImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxChip
        '
        Me.PictureBoxChip.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxChip.Image = CType(resources.GetObject("PictureBoxChip.Image"), System.Drawing.Image)
        Me.PictureBoxChip.Location = New System.Drawing.Point(5, 6)
        Me.PictureBoxChip.Name = "PictureBoxChip"
        Me.PictureBoxChip.Size = New System.Drawing.Size(100, 100)
        Me.PictureBoxChip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxChip.TabIndex = 141
        Me.PictureBoxChip.TabStop = False
        '
        'TextBoxSampleTotal
        '
        Me.TextBoxSampleTotal.BackColor = System.Drawing.Color.Silver
        Me.TextBoxSampleTotal.Location = New System.Drawing.Point(13, 184)
        Me.TextBoxSampleTotal.Name = "TextBoxSampleTotal"
        Me.TextBoxSampleTotal.ReadOnly = True
        Me.TextBoxSampleTotal.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxSampleTotal.TabIndex = 144
        Me.TextBoxSampleTotal.Text = "500000000"
        Me.TextBoxSampleTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UDSampleChipQuantity
        '
        Me.UDSampleChipQuantity.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UDSampleChipQuantity.Location = New System.Drawing.Point(30, 153)
        Me.UDSampleChipQuantity.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.UDSampleChipQuantity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UDSampleChipQuantity.Name = "UDSampleChipQuantity"
        Me.UDSampleChipQuantity.Size = New System.Drawing.Size(51, 20)
        Me.UDSampleChipQuantity.TabIndex = 143
        Me.UDSampleChipQuantity.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'UDSampleChipValue
        '
        Me.UDSampleChipValue.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UDSampleChipValue.Location = New System.Drawing.Point(13, 122)
        Me.UDSampleChipValue.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.UDSampleChipValue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UDSampleChipValue.Name = "UDSampleChipValue"
        Me.UDSampleChipValue.Size = New System.Drawing.Size(84, 20)
        Me.UDSampleChipValue.TabIndex = 142
        Me.UDSampleChipValue.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LabelTotal
        '
        Me.LabelTotal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTotal.ForeColor = System.Drawing.Color.White
        Me.LabelTotal.Location = New System.Drawing.Point(10, 269)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(45, 15)
        Me.LabelTotal.TabIndex = 144
        Me.LabelTotal.Text = "Total"
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQuantity
        '
        Me.LabelQuantity.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelQuantity.ForeColor = System.Drawing.Color.White
        Me.LabelQuantity.Location = New System.Drawing.Point(10, 238)
        Me.LabelQuantity.Name = "LabelQuantity"
        Me.LabelQuantity.Size = New System.Drawing.Size(60, 15)
        Me.LabelQuantity.TabIndex = 145
        Me.LabelQuantity.Text = "Quantity"
        Me.LabelQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelValue
        '
        Me.LabelValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelValue.ForeColor = System.Drawing.Color.White
        Me.LabelValue.Location = New System.Drawing.Point(10, 207)
        Me.LabelValue.Name = "LabelValue"
        Me.LabelValue.Size = New System.Drawing.Size(50, 15)
        Me.LabelValue.TabIndex = 146
        Me.LabelValue.Text = "Value $"
        Me.LabelValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormChips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(274, 402)
        Me.Controls.Add(Me.LabelTotal)
        Me.Controls.Add(Me.LabelQuantity)
        Me.Controls.Add(Me.LabelValue)
        Me.Controls.Add(Me.SamplePanel)
        Me.Controls.Add(Me.TextBoxGrandTotal)
        Me.Controls.Add(Me.udChipNum)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelGrandTotal)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1330, 440)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(290, 440)
        Me.Name = "FormChips"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chips"
        CType(Me.udChipNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SamplePanel.ResumeLayout(False)
        Me.SamplePanel.PerformLayout()
        CType(Me.PictureBoxChip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDSampleChipQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDSampleChipValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelGrandTotal As System.Windows.Forms.Label
    Friend WithEvents udChipNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSampleTotal As System.Windows.Forms.TextBox
    Friend WithEvents UDSampleChipQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents UDSampleChipValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBoxChip As System.Windows.Forms.PictureBox
    Friend WithEvents SampleLabelNoImage As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As Label
    Friend WithEvents LabelQuantity As Label
    Friend WithEvents LabelValue As Label
End Class
