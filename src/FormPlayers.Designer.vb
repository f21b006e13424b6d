<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPlayers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPlayers))
        Me.ButtonAutoSeat = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GridGamePlayers = New System.Windows.Forms.DataGridView
        Me.ColumnPlayers = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPhone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCell = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnStreet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnBuyin = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColumnRebuy = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColumnAddon = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColumnStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnRank = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnSeat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCountry = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonRemovePlayer = New System.Windows.Forms.Button
        Me.ButtonAddPlayer = New System.Windows.Forms.Button
        Me.PanelScrollHolder = New System.Windows.Forms.Panel
        Me.PanelScroll = New System.Windows.Forms.Panel
        Me.SamplePanel = New System.Windows.Forms.Panel
        Me.SampleButtonAdd = New System.Windows.Forms.Button
        Me.SampleButtonSub = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.SampleLabelPlayer = New System.Windows.Forms.Label
        Me.SampleLabelTableNum = New System.Windows.Forms.Label
        Me.VScrollBar = New System.Windows.Forms.VScrollBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.LabelSelectedAvailable = New System.Windows.Forms.Label
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonEdit = New System.Windows.Forms.Button
        Me.ButtonNew = New System.Windows.Forms.Button
        Me.ListBoxAllPlayers = New System.Windows.Forms.ListBox
        Me.GBReports = New System.Windows.Forms.GroupBox
        Me.ButtonReportStandings = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonReportTournPlayers = New System.Windows.Forms.Button
        Me.Label91 = New System.Windows.Forms.Label
        Me.ButtonReportAvailPlayers = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.ButtonSeating = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.ButtonClearSeating = New System.Windows.Forms.Button
        Me.TextBoxBuyIn = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxRebuy = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxAddOn = New System.Windows.Forms.TextBox
        CType(Me.GridGamePlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScrollHolder.SuspendLayout()
        Me.PanelScroll.SuspendLayout()
        Me.SamplePanel.SuspendLayout()
        Me.GBReports.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonAutoSeat
        '
        Me.ButtonAutoSeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAutoSeat.Location = New System.Drawing.Point(1024, 62)
        Me.ButtonAutoSeat.Name = "ButtonAutoSeat"
        Me.ButtonAutoSeat.Size = New System.Drawing.Size(104, 28)
        Me.ButtonAutoSeat.TabIndex = 123
        Me.ButtonAutoSeat.Text = "Auto seat"
        Me.ButtonAutoSeat.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1017, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 32)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Assign random player seating"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridGamePlayers
        '
        Me.GridGamePlayers.AllowUserToAddRows = False
        Me.GridGamePlayers.AllowUserToDeleteRows = False
        Me.GridGamePlayers.AllowUserToResizeRows = False
        Me.GridGamePlayers.BackgroundColor = System.Drawing.Color.White
        Me.GridGamePlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridGamePlayers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnPlayers, Me.ColumnPhone, Me.ColumnCell, Me.ColumnEmail, Me.ColumnStreet, Me.ColumnCity, Me.ColumnProv, Me.ColumnPostal, Me.ColumnTable, Me.ColumnBuyin, Me.ColumnRebuy, Me.ColumnAddon, Me.ColumnStatus, Me.ColumnRank, Me.ColumnSeat, Me.ColumnID, Me.ColumnCountry})
        Me.GridGamePlayers.Location = New System.Drawing.Point(412, 25)
        Me.GridGamePlayers.MultiSelect = False
        Me.GridGamePlayers.Name = "GridGamePlayers"
        Me.GridGamePlayers.RowHeadersVisible = False
        Me.GridGamePlayers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridGamePlayers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridGamePlayers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridGamePlayers.Size = New System.Drawing.Size(599, 264)
        Me.GridGamePlayers.TabIndex = 137
        '
        'ColumnPlayers
        '
        Me.ColumnPlayers.HeaderText = "Tournament players"
        Me.ColumnPlayers.Name = "ColumnPlayers"
        Me.ColumnPlayers.ReadOnly = True
        Me.ColumnPlayers.Width = 200
        '
        'ColumnPhone
        '
        Me.ColumnPhone.HeaderText = "Phone"
        Me.ColumnPhone.Name = "ColumnPhone"
        Me.ColumnPhone.Visible = False
        '
        'ColumnCell
        '
        Me.ColumnCell.HeaderText = "Cell"
        Me.ColumnCell.Name = "ColumnCell"
        Me.ColumnCell.Visible = False
        '
        'ColumnEmail
        '
        Me.ColumnEmail.HeaderText = "Email"
        Me.ColumnEmail.Name = "ColumnEmail"
        Me.ColumnEmail.Visible = False
        '
        'ColumnStreet
        '
        Me.ColumnStreet.HeaderText = "Street"
        Me.ColumnStreet.Name = "ColumnStreet"
        Me.ColumnStreet.Visible = False
        '
        'ColumnCity
        '
        Me.ColumnCity.HeaderText = "City"
        Me.ColumnCity.Name = "ColumnCity"
        Me.ColumnCity.Visible = False
        '
        'ColumnProv
        '
        Me.ColumnProv.HeaderText = "Province"
        Me.ColumnProv.Name = "ColumnProv"
        Me.ColumnProv.Visible = False
        '
        'ColumnPostal
        '
        Me.ColumnPostal.HeaderText = "Postal Code"
        Me.ColumnPostal.Name = "ColumnPostal"
        Me.ColumnPostal.Visible = False
        '
        'ColumnTable
        '
        Me.ColumnTable.HeaderText = "Table"
        Me.ColumnTable.Name = "ColumnTable"
        Me.ColumnTable.Width = 65
        '
        'ColumnBuyin
        '
        Me.ColumnBuyin.HeaderText = "Buy in"
        Me.ColumnBuyin.Name = "ColumnBuyin"
        Me.ColumnBuyin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnBuyin.Width = 65
        '
        'ColumnRebuy
        '
        Me.ColumnRebuy.HeaderText = "Rebuy"
        Me.ColumnRebuy.Name = "ColumnRebuy"
        Me.ColumnRebuy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnRebuy.Width = 65
        '
        'ColumnAddon
        '
        Me.ColumnAddon.HeaderText = "Add on"
        Me.ColumnAddon.Name = "ColumnAddon"
        Me.ColumnAddon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnAddon.Width = 70
        '
        'ColumnStatus
        '
        Me.ColumnStatus.HeaderText = "Status"
        Me.ColumnStatus.Items.AddRange(New Object() {"In", "Out"})
        Me.ColumnStatus.MaxDropDownItems = 2
        Me.ColumnStatus.Name = "ColumnStatus"
        Me.ColumnStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnStatus.Width = 65
        '
        'ColumnRank
        '
        Me.ColumnRank.HeaderText = "Rank"
        Me.ColumnRank.Name = "ColumnRank"
        Me.ColumnRank.ReadOnly = True
        Me.ColumnRank.Width = 65
        '
        'ColumnSeat
        '
        Me.ColumnSeat.HeaderText = "Seat"
        Me.ColumnSeat.Name = "ColumnSeat"
        Me.ColumnSeat.Visible = False
        Me.ColumnSeat.Width = 65
        '
        'ColumnID
        '
        Me.ColumnID.HeaderText = "id"
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.Visible = False
        '
        'ColumnCountry
        '
        Me.ColumnCountry.HeaderText = "Country"
        Me.ColumnCountry.Name = "ColumnCountry"
        Me.ColumnCountry.Visible = False
        '
        'ButtonRemovePlayer
        '
        Me.ButtonRemovePlayer.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRemovePlayer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonRemovePlayer.FlatAppearance.BorderSize = 0
        Me.ButtonRemovePlayer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonRemovePlayer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonRemovePlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRemovePlayer.Image = CType(resources.GetObject("ButtonRemovePlayer.Image"), System.Drawing.Image)
        Me.ButtonRemovePlayer.Location = New System.Drawing.Point(366, 168)
        Me.ButtonRemovePlayer.Name = "ButtonRemovePlayer"
        Me.ButtonRemovePlayer.Size = New System.Drawing.Size(40, 40)
        Me.ButtonRemovePlayer.TabIndex = 139
        Me.ButtonRemovePlayer.UseVisualStyleBackColor = False
        '
        'ButtonAddPlayer
        '
        Me.ButtonAddPlayer.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAddPlayer.FlatAppearance.BorderSize = 0
        Me.ButtonAddPlayer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonAddPlayer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonAddPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddPlayer.Image = CType(resources.GetObject("ButtonAddPlayer.Image"), System.Drawing.Image)
        Me.ButtonAddPlayer.Location = New System.Drawing.Point(366, 122)
        Me.ButtonAddPlayer.Name = "ButtonAddPlayer"
        Me.ButtonAddPlayer.Size = New System.Drawing.Size(40, 40)
        Me.ButtonAddPlayer.TabIndex = 138
        Me.ButtonAddPlayer.UseVisualStyleBackColor = False
        '
        'PanelScrollHolder
        '
        Me.PanelScrollHolder.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelScrollHolder.BackColor = System.Drawing.Color.Gray
        Me.PanelScrollHolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelScrollHolder.Controls.Add(Me.PanelScroll)
        Me.PanelScrollHolder.Controls.Add(Me.VScrollBar)
        Me.PanelScrollHolder.Location = New System.Drawing.Point(11, 308)
        Me.PanelScrollHolder.Name = "PanelScrollHolder"
        Me.PanelScrollHolder.Size = New System.Drawing.Size(1110, 390)
        Me.PanelScrollHolder.TabIndex = 140
        '
        'PanelScroll
        '
        Me.PanelScroll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelScroll.BackColor = System.Drawing.Color.White
        Me.PanelScroll.Controls.Add(Me.SamplePanel)
        Me.PanelScroll.Location = New System.Drawing.Point(0, 0)
        Me.PanelScroll.Name = "PanelScroll"
        Me.PanelScroll.Size = New System.Drawing.Size(1079, 2000)
        Me.PanelScroll.TabIndex = 135
        '
        'SamplePanel
        '
        Me.SamplePanel.BackgroundImage = CType(resources.GetObject("SamplePanel.BackgroundImage"), System.Drawing.Image)
        Me.SamplePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SamplePanel.Controls.Add(Me.SampleButtonAdd)
        Me.SamplePanel.Controls.Add(Me.SampleButtonSub)
        Me.SamplePanel.Controls.Add(Me.Label23)
        Me.SamplePanel.Controls.Add(Me.Label24)
        Me.SamplePanel.Controls.Add(Me.Label25)
        Me.SamplePanel.Controls.Add(Me.Label26)
        Me.SamplePanel.Controls.Add(Me.Label19)
        Me.SamplePanel.Controls.Add(Me.Label20)
        Me.SamplePanel.Controls.Add(Me.Label21)
        Me.SamplePanel.Controls.Add(Me.Label22)
        Me.SamplePanel.Controls.Add(Me.Label9)
        Me.SamplePanel.Controls.Add(Me.Label16)
        Me.SamplePanel.Controls.Add(Me.Label17)
        Me.SamplePanel.Controls.Add(Me.Label18)
        Me.SamplePanel.Controls.Add(Me.Label8)
        Me.SamplePanel.Controls.Add(Me.Label7)
        Me.SamplePanel.Controls.Add(Me.Label6)
        Me.SamplePanel.Controls.Add(Me.Label5)
        Me.SamplePanel.Controls.Add(Me.Label2)
        Me.SamplePanel.Controls.Add(Me.Label10)
        Me.SamplePanel.Controls.Add(Me.Label11)
        Me.SamplePanel.Controls.Add(Me.SampleLabelPlayer)
        Me.SamplePanel.Controls.Add(Me.SampleLabelTableNum)
        Me.SamplePanel.Location = New System.Drawing.Point(0, 0)
        Me.SamplePanel.Name = "SamplePanel"
        Me.SamplePanel.Size = New System.Drawing.Size(270, 390)
        Me.SamplePanel.TabIndex = 131
        Me.SamplePanel.Visible = False
        '
        'SampleButtonAdd
        '
        Me.SampleButtonAdd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SampleButtonAdd.BackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatAppearance.BorderSize = 0
        Me.SampleButtonAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SampleButtonAdd.Image = CType(resources.GetObject("SampleButtonAdd.Image"), System.Drawing.Image)
        Me.SampleButtonAdd.Location = New System.Drawing.Point(224, 25)
        Me.SampleButtonAdd.Name = "SampleButtonAdd"
        Me.SampleButtonAdd.Size = New System.Drawing.Size(25, 25)
        Me.SampleButtonAdd.TabIndex = 157
        Me.SampleButtonAdd.UseVisualStyleBackColor = False
        '
        'SampleButtonSub
        '
        Me.SampleButtonSub.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SampleButtonSub.BackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatAppearance.BorderSize = 0
        Me.SampleButtonSub.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SampleButtonSub.Image = CType(resources.GetObject("SampleButtonSub.Image"), System.Drawing.Image)
        Me.SampleButtonSub.Location = New System.Drawing.Point(19, 25)
        Me.SampleButtonSub.Name = "SampleButtonSub"
        Me.SampleButtonSub.Size = New System.Drawing.Size(25, 25)
        Me.SampleButtonSub.TabIndex = 156
        Me.SampleButtonSub.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(41, 339)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(189, 15)
        Me.Label23.TabIndex = 148
        Me.Label23.Text = "NO NAME"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(41, 324)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(189, 15)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "NO NAME"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(41, 309)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(189, 15)
        Me.Label25.TabIndex = 146
        Me.Label25.Text = "NO NAME"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(41, 294)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(189, 15)
        Me.Label26.TabIndex = 145
        Me.Label26.Text = "NO NAME"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(41, 279)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(189, 15)
        Me.Label19.TabIndex = 144
        Me.Label19.Text = "NO NAME"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(41, 264)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(189, 15)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "NO NAME"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(41, 249)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(189, 15)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "NO NAME"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(41, 234)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(189, 15)
        Me.Label22.TabIndex = 141
        Me.Label22.Text = "NO NAME"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(41, 219)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(189, 15)
        Me.Label9.TabIndex = 140
        Me.Label9.Text = "NO NAME"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(41, 204)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(189, 15)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "NO NAME"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(41, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(189, 15)
        Me.Label17.TabIndex = 138
        Me.Label17.Text = "NO NAME"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(41, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(189, 15)
        Me.Label18.TabIndex = 137
        Me.Label18.Text = "NO NAME"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(41, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(189, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "NO NAME"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(41, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 15)
        Me.Label7.TabIndex = 135
        Me.Label7.Text = "NO NAME"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(41, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(189, 15)
        Me.Label6.TabIndex = 134
        Me.Label6.Text = "NO NAME"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(41, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(189, 15)
        Me.Label5.TabIndex = 133
        Me.Label5.Text = "NO NAME"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(41, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 15)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Frank"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(41, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(189, 15)
        Me.Label10.TabIndex = 130
        Me.Label10.Text = "Joseph Simpson"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(41, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(189, 15)
        Me.Label11.TabIndex = 129
        Me.Label11.Text = "Someother Joe"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleLabelPlayer
        '
        Me.SampleLabelPlayer.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelPlayer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleLabelPlayer.ForeColor = System.Drawing.Color.White
        Me.SampleLabelPlayer.Location = New System.Drawing.Point(41, 54)
        Me.SampleLabelPlayer.Name = "SampleLabelPlayer"
        Me.SampleLabelPlayer.Size = New System.Drawing.Size(189, 15)
        Me.SampleLabelPlayer.TabIndex = 128
        Me.SampleLabelPlayer.Text = "Joe Shmoe"
        Me.SampleLabelPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleLabelTableNum
        '
        Me.SampleLabelTableNum.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelTableNum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelTableNum.ForeColor = System.Drawing.Color.White
        Me.SampleLabelTableNum.Location = New System.Drawing.Point(40, 27)
        Me.SampleLabelTableNum.Name = "SampleLabelTableNum"
        Me.SampleLabelTableNum.Size = New System.Drawing.Size(190, 18)
        Me.SampleLabelTableNum.TabIndex = 127
        Me.SampleLabelTableNum.Text = "Table 1"
        Me.SampleLabelTableNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VScrollBar
        '
        Me.VScrollBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar.LargeChange = 50
        Me.VScrollBar.Location = New System.Drawing.Point(1080, 0)
        Me.VScrollBar.Maximum = 1500
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(26, 386)
        Me.VScrollBar.SmallChange = 10
        Me.VScrollBar.TabIndex = 134
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(149, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 13)
        Me.Label15.TabIndex = 146
        Me.Label15.Text = "Available players"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSelectedAvailable
        '
        Me.LabelSelectedAvailable.ForeColor = System.Drawing.Color.White
        Me.LabelSelectedAvailable.Location = New System.Drawing.Point(1, 146)
        Me.LabelSelectedAvailable.Name = "LabelSelectedAvailable"
        Me.LabelSelectedAvailable.Size = New System.Drawing.Size(149, 140)
        Me.LabelSelectedAvailable.TabIndex = 145
        Me.LabelSelectedAvailable.Text = "Joe Somebody" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ph: 555-1234" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cell: 555-9876" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sumo@fake.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "123 Fake St." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Oakville, JT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QE3O 1"
        Me.LabelSelectedAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(14, 105)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(120, 28)
        Me.ButtonDelete.TabIndex = 144
        Me.ButtonDelete.Text = "Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(14, 72)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(120, 28)
        Me.ButtonEdit.TabIndex = 143
        Me.ButtonEdit.Text = "Edit"
        Me.ButtonEdit.UseVisualStyleBackColor = True
        '
        'ButtonNew
        '
        Me.ButtonNew.Location = New System.Drawing.Point(14, 38)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(120, 28)
        Me.ButtonNew.TabIndex = 142
        Me.ButtonNew.Text = "New"
        Me.ButtonNew.UseVisualStyleBackColor = True
        '
        'ListBoxAllPlayers
        '
        Me.ListBoxAllPlayers.FormattingEnabled = True
        Me.ListBoxAllPlayers.Items.AddRange(New Object() {"Joe Somebody", "Joe Shmoe", "Someother Joe", "Joseph Simpson", "Frank"})
        Me.ListBoxAllPlayers.Location = New System.Drawing.Point(152, 38)
        Me.ListBoxAllPlayers.Name = "ListBoxAllPlayers"
        Me.ListBoxAllPlayers.Size = New System.Drawing.Size(204, 251)
        Me.ListBoxAllPlayers.TabIndex = 141
        '
        'GBReports
        '
        Me.GBReports.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GBReports.BackColor = System.Drawing.Color.Transparent
        Me.GBReports.Controls.Add(Me.ButtonReportStandings)
        Me.GBReports.Controls.Add(Me.Label3)
        Me.GBReports.Controls.Add(Me.ButtonReportTournPlayers)
        Me.GBReports.Controls.Add(Me.Label91)
        Me.GBReports.Controls.Add(Me.ButtonReportAvailPlayers)
        Me.GBReports.Controls.Add(Me.Label90)
        Me.GBReports.Controls.Add(Me.ButtonSeating)
        Me.GBReports.Controls.Add(Me.Label89)
        Me.GBReports.ForeColor = System.Drawing.Color.White
        Me.GBReports.Location = New System.Drawing.Point(11, 704)
        Me.GBReports.Name = "GBReports"
        Me.GBReports.Size = New System.Drawing.Size(1110, 66)
        Me.GBReports.TabIndex = 153
        Me.GBReports.TabStop = False
        Me.GBReports.Text = "Reports"
        '
        'ButtonReportStandings
        '
        Me.ButtonReportStandings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReportStandings.FlatAppearance.BorderSize = 0
        Me.ButtonReportStandings.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportStandings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportStandings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportStandings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReportStandings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReportStandings.Image = CType(resources.GetObject("ButtonReportStandings.Image"), System.Drawing.Image)
        Me.ButtonReportStandings.Location = New System.Drawing.Point(1033, 16)
        Me.ButtonReportStandings.Name = "ButtonReportStandings"
        Me.ButtonReportStandings.Size = New System.Drawing.Size(48, 38)
        Me.ButtonReportStandings.TabIndex = 160
        Me.ButtonReportStandings.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(832, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(195, 15)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "Tournament standings"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonReportTournPlayers
        '
        Me.ButtonReportTournPlayers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReportTournPlayers.FlatAppearance.BorderSize = 0
        Me.ButtonReportTournPlayers.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportTournPlayers.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportTournPlayers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportTournPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReportTournPlayers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReportTournPlayers.Image = CType(resources.GetObject("ButtonReportTournPlayers.Image"), System.Drawing.Image)
        Me.ButtonReportTournPlayers.Location = New System.Drawing.Point(494, 17)
        Me.ButtonReportTournPlayers.Name = "ButtonReportTournPlayers"
        Me.ButtonReportTournPlayers.Size = New System.Drawing.Size(48, 38)
        Me.ButtonReportTournPlayers.TabIndex = 158
        Me.ButtonReportTournPlayers.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(9, 29)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(195, 15)
        Me.Label91.TabIndex = 157
        Me.Label91.Text = "Contact list: Available players"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonReportAvailPlayers
        '
        Me.ButtonReportAvailPlayers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReportAvailPlayers.FlatAppearance.BorderSize = 0
        Me.ButtonReportAvailPlayers.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportAvailPlayers.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportAvailPlayers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonReportAvailPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReportAvailPlayers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReportAvailPlayers.Image = CType(resources.GetObject("ButtonReportAvailPlayers.Image"), System.Drawing.Image)
        Me.ButtonReportAvailPlayers.Location = New System.Drawing.Point(210, 16)
        Me.ButtonReportAvailPlayers.Name = "ButtonReportAvailPlayers"
        Me.ButtonReportAvailPlayers.Size = New System.Drawing.Size(48, 38)
        Me.ButtonReportAvailPlayers.TabIndex = 156
        Me.ButtonReportAvailPlayers.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(293, 29)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(195, 15)
        Me.Label90.TabIndex = 155
        Me.Label90.Text = "Contact list: Tournament players"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonSeating
        '
        Me.ButtonSeating.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSeating.FlatAppearance.BorderSize = 0
        Me.ButtonSeating.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSeating.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSeating.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSeating.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSeating.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSeating.Image = CType(resources.GetObject("ButtonSeating.Image"), System.Drawing.Image)
        Me.ButtonSeating.Location = New System.Drawing.Point(764, 16)
        Me.ButtonSeating.Name = "ButtonSeating"
        Me.ButtonSeating.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSeating.TabIndex = 154
        Me.ButtonSeating.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(566, 29)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(195, 15)
        Me.Label89.TabIndex = 153
        Me.Label89.Text = "Tournament seating"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonClearSeating
        '
        Me.ButtonClearSeating.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearSeating.Location = New System.Drawing.Point(1024, 103)
        Me.ButtonClearSeating.Name = "ButtonClearSeating"
        Me.ButtonClearSeating.Size = New System.Drawing.Size(104, 28)
        Me.ButtonClearSeating.TabIndex = 154
        Me.ButtonClearSeating.Text = "Clear seating"
        Me.ButtonClearSeating.UseVisualStyleBackColor = True
        '
        'TextBoxBuyIn
        '
        Me.TextBoxBuyIn.BackColor = System.Drawing.Color.Silver
        Me.TextBoxBuyIn.Location = New System.Drawing.Point(1032, 177)
        Me.TextBoxBuyIn.Name = "TextBoxBuyIn"
        Me.TextBoxBuyIn.ReadOnly = True
        Me.TextBoxBuyIn.Size = New System.Drawing.Size(87, 20)
        Me.TextBoxBuyIn.TabIndex = 155
        Me.TextBoxBuyIn.Text = "$0"
        Me.TextBoxBuyIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1017, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Buy in total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(1017, 207)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 13)
        Me.Label12.TabIndex = 158
        Me.Label12.Text = "Rebuy total"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxRebuy
        '
        Me.TextBoxRebuy.BackColor = System.Drawing.Color.Silver
        Me.TextBoxRebuy.Location = New System.Drawing.Point(1032, 223)
        Me.TextBoxRebuy.Name = "TextBoxRebuy"
        Me.TextBoxRebuy.ReadOnly = True
        Me.TextBoxRebuy.Size = New System.Drawing.Size(87, 20)
        Me.TextBoxRebuy.TabIndex = 157
        Me.TextBoxRebuy.Text = "$0"
        Me.TextBoxRebuy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(1017, 253)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 13)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Add on total"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxAddOn
        '
        Me.TextBoxAddOn.BackColor = System.Drawing.Color.Silver
        Me.TextBoxAddOn.Location = New System.Drawing.Point(1032, 269)
        Me.TextBoxAddOn.Name = "TextBoxAddOn"
        Me.TextBoxAddOn.ReadOnly = True
        Me.TextBoxAddOn.Size = New System.Drawing.Size(87, 20)
        Me.TextBoxAddOn.TabIndex = 159
        Me.TextBoxAddOn.Text = "$0"
        Me.TextBoxAddOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormPlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1134, 782)
        Me.Controls.Add(Me.GridGamePlayers)
        Me.Controls.Add(Me.ButtonAutoSeat)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxAddOn)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxRebuy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxBuyIn)
        Me.Controls.Add(Me.ButtonClearSeating)
        Me.Controls.Add(Me.GBReports)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelSelectedAvailable)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonEdit)
        Me.Controls.Add(Me.ButtonNew)
        Me.Controls.Add(Me.ListBoxAllPlayers)
        Me.Controls.Add(Me.PanelScrollHolder)
        Me.Controls.Add(Me.ButtonRemovePlayer)
        Me.Controls.Add(Me.ButtonAddPlayer)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1150, 1820)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1150, 820)
        Me.Name = "FormPlayers"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Players"
        CType(Me.GridGamePlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScrollHolder.ResumeLayout(False)
        Me.PanelScroll.ResumeLayout(False)
        Me.SamplePanel.ResumeLayout(False)
        Me.GBReports.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonAutoSeat As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GridGamePlayers As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonRemovePlayer As System.Windows.Forms.Button
    Friend WithEvents ButtonAddPlayer As System.Windows.Forms.Button
    Friend WithEvents PanelScrollHolder As System.Windows.Forms.Panel
    Friend WithEvents PanelScroll As System.Windows.Forms.Panel
    Friend WithEvents VScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SampleLabelPlayer As System.Windows.Forms.Label
    Friend WithEvents SampleLabelTableNum As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelSelectedAvailable As System.Windows.Forms.Label
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ListBoxAllPlayers As System.Windows.Forms.ListBox
    Friend WithEvents GBReports As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonReportStandings As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonReportTournPlayers As System.Windows.Forms.Button
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ButtonReportAvailPlayers As System.Windows.Forms.Button
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents ButtonSeating As System.Windows.Forms.Button
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents SampleButtonAdd As System.Windows.Forms.Button
    Friend WithEvents SampleButtonSub As System.Windows.Forms.Button
    Friend WithEvents ButtonClearSeating As System.Windows.Forms.Button
    Friend WithEvents TextBoxBuyIn As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRebuy As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAddOn As System.Windows.Forms.TextBox
    Friend WithEvents ColumnPlayers As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCell As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStreet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBuyin As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnRebuy As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnAddon As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnRank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSeat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCountry As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
