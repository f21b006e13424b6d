<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPayout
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UpDownAdditionalPrizes = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.UDPrizeNum = New System.Windows.Forms.NumericUpDown
        Me.TextBoxTotalPayout = New System.Windows.Forms.TextBox
        Me.PanelScrollHolder = New System.Windows.Forms.Panel
        Me.PanelScroll = New System.Windows.Forms.Panel
        Me.SamplePanel = New System.Windows.Forms.Panel
        Me.SampleTextBoxPrize = New System.Windows.Forms.TextBox
        Me.SampleUDPercent = New System.Windows.Forms.NumericUpDown
        Me.SampleLabelNum = New System.Windows.Forms.Label
        Me.SampleLabel2 = New System.Windows.Forms.Label
        Me.VScrollBar = New System.Windows.Forms.VScrollBar
        Me.TextBoxTotalPercent = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxPrizePool = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.UpDownRake = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.UpDownAdditionalPrizes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDPrizeNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScrollHolder.SuspendLayout()
        Me.PanelScroll.SuspendLayout()
        Me.SamplePanel.SuspendLayout()
        CType(Me.SampleUDPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRake, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(4, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 14)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "+ Additional prizes $"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(61, 172)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 19)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Total prize payout"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UpDownAdditionalPrizes
        '
        Me.UpDownAdditionalPrizes.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownAdditionalPrizes.Location = New System.Drawing.Point(139, 103)
        Me.UpDownAdditionalPrizes.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.UpDownAdditionalPrizes.Name = "UpDownAdditionalPrizes"
        Me.UpDownAdditionalPrizes.Size = New System.Drawing.Size(87, 20)
        Me.UpDownAdditionalPrizes.TabIndex = 132
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(27, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 13)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "Number of prizes"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UDPrizeNum
        '
        Me.UDPrizeNum.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UDPrizeNum.Location = New System.Drawing.Point(139, 26)
        Me.UDPrizeNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.UDPrizeNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UDPrizeNum.Name = "UDPrizeNum"
        Me.UDPrizeNum.Size = New System.Drawing.Size(42, 20)
        Me.UDPrizeNum.TabIndex = 133
        Me.UDPrizeNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TextBoxTotalPayout
        '
        Me.TextBoxTotalPayout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalPayout.BackColor = System.Drawing.Color.Silver
        Me.TextBoxTotalPayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalPayout.Location = New System.Drawing.Point(64, 193)
        Me.TextBoxTotalPayout.Name = "TextBoxTotalPayout"
        Me.TextBoxTotalPayout.ReadOnly = True
        Me.TextBoxTotalPayout.Size = New System.Drawing.Size(131, 22)
        Me.TextBoxTotalPayout.TabIndex = 139
        Me.TextBoxTotalPayout.Text = "$0"
        Me.TextBoxTotalPayout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelScrollHolder
        '
        Me.PanelScrollHolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelScrollHolder.BackColor = System.Drawing.Color.Black
        Me.PanelScrollHolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelScrollHolder.Controls.Add(Me.PanelScroll)
        Me.PanelScrollHolder.Controls.Add(Me.VScrollBar)
        Me.PanelScrollHolder.Location = New System.Drawing.Point(250, 20)
        Me.PanelScrollHolder.Name = "PanelScrollHolder"
        Me.PanelScrollHolder.Size = New System.Drawing.Size(267, 253)
        Me.PanelScrollHolder.TabIndex = 141
        '
        'PanelScroll
        '
        Me.PanelScroll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelScroll.BackColor = System.Drawing.Color.Black
        Me.PanelScroll.Controls.Add(Me.SamplePanel)
        Me.PanelScroll.Location = New System.Drawing.Point(0, 0)
        Me.PanelScroll.Name = "PanelScroll"
        Me.PanelScroll.Size = New System.Drawing.Size(237, 2000)
        Me.PanelScroll.TabIndex = 135
        '
        'SamplePanel
        '
        Me.SamplePanel.Controls.Add(Me.SampleTextBoxPrize)
        Me.SamplePanel.Controls.Add(Me.SampleUDPercent)
        Me.SamplePanel.Controls.Add(Me.SampleLabelNum)
        Me.SamplePanel.Controls.Add(Me.SampleLabel2)
        Me.SamplePanel.Location = New System.Drawing.Point(0, 0)
        Me.SamplePanel.Name = "SamplePanel"
        Me.SamplePanel.Size = New System.Drawing.Size(224, 26)
        Me.SamplePanel.TabIndex = 139
        Me.SamplePanel.Visible = False
        '
        'SampleTextBoxPrize
        '
        Me.SampleTextBoxPrize.BackColor = System.Drawing.Color.Silver
        Me.SampleTextBoxPrize.Location = New System.Drawing.Point(123, 3)
        Me.SampleTextBoxPrize.Name = "SampleTextBoxPrize"
        Me.SampleTextBoxPrize.ReadOnly = True
        Me.SampleTextBoxPrize.Size = New System.Drawing.Size(98, 20)
        Me.SampleTextBoxPrize.TabIndex = 145
        Me.SampleTextBoxPrize.Text = "$0"
        Me.SampleTextBoxPrize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SampleUDPercent
        '
        Me.SampleUDPercent.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SampleUDPercent.Location = New System.Drawing.Point(36, 3)
        Me.SampleUDPercent.Name = "SampleUDPercent"
        Me.SampleUDPercent.Size = New System.Drawing.Size(50, 20)
        Me.SampleUDPercent.TabIndex = 138
        '
        'SampleLabelNum
        '
        Me.SampleLabelNum.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelNum.ForeColor = System.Drawing.Color.White
        Me.SampleLabelNum.Location = New System.Drawing.Point(2, 5)
        Me.SampleLabelNum.Name = "SampleLabelNum"
        Me.SampleLabelNum.Size = New System.Drawing.Size(28, 15)
        Me.SampleLabelNum.TabIndex = 139
        Me.SampleLabelNum.Text = "1"
        Me.SampleLabelNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SampleLabel2
        '
        Me.SampleLabel2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabel2.ForeColor = System.Drawing.Color.White
        Me.SampleLabel2.Location = New System.Drawing.Point(88, 6)
        Me.SampleLabel2.Name = "SampleLabel2"
        Me.SampleLabel2.Size = New System.Drawing.Size(34, 15)
        Me.SampleLabel2.TabIndex = 140
        Me.SampleLabel2.Tag = "0"
        Me.SampleLabel2.Text = "% = "
        '
        'VScrollBar
        '
        Me.VScrollBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar.LargeChange = 50
        Me.VScrollBar.Location = New System.Drawing.Point(237, 0)
        Me.VScrollBar.Maximum = 1500
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(26, 249)
        Me.VScrollBar.SmallChange = 10
        Me.VScrollBar.TabIndex = 134
        '
        'TextBoxTotalPercent
        '
        Me.TextBoxTotalPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalPercent.BackColor = System.Drawing.Color.Silver
        Me.TextBoxTotalPercent.Location = New System.Drawing.Point(96, 251)
        Me.TextBoxTotalPercent.Name = "TextBoxTotalPercent"
        Me.TextBoxTotalPercent.ReadOnly = True
        Me.TextBoxTotalPercent.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxTotalPercent.TabIndex = 146
        Me.TextBoxTotalPercent.Text = "0%"
        Me.TextBoxTotalPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(12, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 14)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Prize pool"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxPrizePool
        '
        Me.TextBoxPrizePool.BackColor = System.Drawing.Color.Silver
        Me.TextBoxPrizePool.Location = New System.Drawing.Point(139, 77)
        Me.TextBoxPrizePool.Name = "TextBoxPrizePool"
        Me.TextBoxPrizePool.ReadOnly = True
        Me.TextBoxPrizePool.Size = New System.Drawing.Size(87, 20)
        Me.TextBoxPrizePool.TabIndex = 148
        Me.TextBoxPrizePool.Text = "$0"
        Me.TextBoxPrizePool.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(61, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 15)
        Me.Label4.TabIndex = 150
        Me.Label4.Text = "Allocation"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UpDownRake
        '
        Me.UpDownRake.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownRake.Location = New System.Drawing.Point(139, 129)
        Me.UpDownRake.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.UpDownRake.Name = "UpDownRake"
        Me.UpDownRake.Size = New System.Drawing.Size(87, 20)
        Me.UpDownRake.TabIndex = 152
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(4, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 14)
        Me.Label3.TabIndex = 151
        Me.Label3.Text = "- Rake $"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormPayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(534, 297)
        Me.Controls.Add(Me.UpDownRake)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxPrizePool)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxTotalPercent)
        Me.Controls.Add(Me.PanelScrollHolder)
        Me.Controls.Add(Me.TextBoxTotalPayout)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.UDPrizeNum)
        Me.Controls.Add(Me.UpDownAdditionalPrizes)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(550, 2000)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(550, 335)
        Me.Name = "FormPayout"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payout"
        CType(Me.UpDownAdditionalPrizes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDPrizeNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScrollHolder.ResumeLayout(False)
        Me.PanelScroll.ResumeLayout(False)
        Me.SamplePanel.ResumeLayout(False)
        Me.SamplePanel.PerformLayout()
        CType(Me.SampleUDPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRake, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UpDownAdditionalPrizes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents UDPrizeNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxTotalPayout As System.Windows.Forms.TextBox
    Friend WithEvents PanelScrollHolder As System.Windows.Forms.Panel
    Friend WithEvents PanelScroll As System.Windows.Forms.Panel
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel
    Friend WithEvents SampleUDPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents SampleLabelNum As System.Windows.Forms.Label
    Friend WithEvents SampleLabel2 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents SampleTextBoxPrize As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPrizePool As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UpDownRake As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
