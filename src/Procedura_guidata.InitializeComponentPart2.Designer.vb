Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown26.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown27.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Name = "Label149"
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown28.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1")})
        Me.ComboBox3.Name = "ComboBox3"
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Name = "Label150"
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = System.Drawing.Color.White
        Me.Label200.Name = "Label200"
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3")})
        Me.ComboBox4.Name = "ComboBox4"
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.ForeColor = System.Drawing.Color.White
        Me.Label201.Name = "Label201"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = System.Drawing.Color.White
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.ForeColor = System.Drawing.Color.White
        Me.Label203.Name = "Label203"
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown29.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown30.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown31.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown32.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3")})
        Me.ComboBox5.Name = "ComboBox5"
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        '
        'Tab
        '
        resources.ApplyResources(Me.Tab, "Tab")
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage7)
        Me.Tab.Controls.Add(Me.TabPage5)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.TabPage8)
        Me.Tab.Controls.Add(Me.TabPage9)
        Me.Tab.Controls.Add(Me.TabPage10)
        Me.Tab.Controls.Add(Me.TabPage11)
        Me.Tab.Controls.Add(Me.TabPage12)
        Me.Tab.Controls.Add(Me.TabPage24)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        '
        'TabPage35
        '
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.BackColor = System.Drawing.Color.Transparent
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label40)
        Me.TabPage35.Controls.Add(Me.PictureBox9)
        Me.TabPage35.Controls.Add(Me.Label152)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        Me.TabPage35.Controls.Add(Me.Label123)
        Me.TabPage35.Name = "TabPage35"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Name = "Label45"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        '
        'Label_version
        '
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.ForeColor = System.Drawing.Color.Red
        Me.Label_version.Name = "Label_version"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        '
        'TabPage30
        '
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label1)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label193)
        Me.TabPage30.Controls.Add(Me.Label191)
        Me.TabPage30.Controls.Add(Me.Label190)
        Me.TabPage30.Controls.Add(Me.Label105)
        Me.TabPage30.Controls.Add(Me.Label115)
        Me.TabPage30.Controls.Add(Me.btnRicercaMan)
        Me.TabPage30.Controls.Add(Me.Label99)
        Me.TabPage30.Controls.Add(Me.Label85)
        Me.TabPage30.Controls.Add(Me.Label137)
        Me.TabPage30.Controls.Add(Me.Label136)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.PictureBox3)
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        '
        'Label193
        '
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.ForeColor = System.Drawing.Color.White
        Me.Label193.Name = "Label193"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Name = "Label105"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        '
        'btnRicercaMan
        '
        resources.ApplyResources(Me.btnRicercaMan, "btnRicercaMan")
        Me.btnRicercaMan.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaMan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaMan.Image = My.Resources.Resources.ricerca_trasp
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.UseVisualStyleBackColor = False
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'btnOffline
        '
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.collegamento_Z_new
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'TabPage31
        '
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.GroupBoxIngresso1)
        Me.TabPage2.Controls.Add(Me.ComboBoxIN1Type)
        Me.TabPage2.Controls.Add(Me.Label198)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'GroupBoxIngresso1
        '
        resources.ApplyResources(Me.GroupBoxIngresso1, "GroupBoxIngresso1")
        Me.GroupBoxIngresso1.Controls.Add(Me.ComboBox_Speed1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label59)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label8)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label63)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label56)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudFineScalaIngresso1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label53)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudInizioScalaIngresso1)
        Me.GroupBoxIngresso1.Controls.Add(Me.tbUnitaMisuraFi1)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudFineScala1)
        Me.GroupBoxIngresso1.Controls.Add(Me.tbUnitaMisuraIn1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label12)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudInizioScala1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label9)
        Me.GroupBoxIngresso1.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso1.Name = "GroupBoxIngresso1"
        Me.GroupBoxIngresso1.TabStop = False
        '
        'ComboBox_Speed1
        '
        resources.ApplyResources(Me.ComboBox_Speed1, "ComboBox_Speed1")
        Me.ComboBox_Speed1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed1.FormattingEnabled = True
        Me.ComboBox_Speed1.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed1.Items"), resources.GetString("ComboBox_Speed1.Items1"), resources.GetString("ComboBox_Speed1.Items2"), resources.GetString("ComboBox_Speed1.Items3")})
        Me.ComboBox_Speed1.Name = "ComboBox_Speed1"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'nudFineScalaIngresso1
        '
        resources.ApplyResources(Me.nudFineScalaIngresso1, "nudFineScalaIngresso1")
        Me.nudFineScalaIngresso1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso1.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso1.Name = "nudFineScalaIngresso1"
        Me.nudFineScalaIngresso1.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'nudInizioScalaIngresso1
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso1, "nudInizioScalaIngresso1")
        Me.nudInizioScalaIngresso1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso1.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso1.Name = "nudInizioScalaIngresso1"
        Me.nudInizioScalaIngresso1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbUnitaMisuraFi1
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi1, "tbUnitaMisuraFi1")
        Me.tbUnitaMisuraFi1.Name = "tbUnitaMisuraFi1"
        Me.tbUnitaMisuraFi1.ReadOnly = True
        '
        'nudFineScala1
        '
        resources.ApplyResources(Me.nudFineScala1, "nudFineScala1")
        Me.nudFineScala1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala1.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala1.Name = "nudFineScala1"
        Me.nudFineScala1.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn1
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn1, "tbUnitaMisuraIn1")
        Me.tbUnitaMisuraIn1.Name = "tbUnitaMisuraIn1"
        Me.tbUnitaMisuraIn1.ReadOnly = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'nudInizioScala1
        '
        resources.ApplyResources(Me.nudInizioScala1, "nudInizioScala1")
        Me.nudInizioScala1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala1.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala1.Name = "nudInizioScala1"
        Me.nudInizioScala1.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'ComboBoxIN1Type
        '
        resources.ApplyResources(Me.ComboBoxIN1Type, "ComboBoxIN1Type")
        Me.ComboBoxIN1Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN1Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN1Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN1Type.FormattingEnabled = True
        Me.ComboBoxIN1Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN1Type.Items"), resources.GetString("ComboBoxIN1Type.Items1"), resources.GetString("ComboBoxIN1Type.Items2")})
        Me.ComboBoxIN1Type.Name = "ComboBoxIN1Type"
        '
        'Label198
        '
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Name = "Label198"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.GroupBoxIngresso2)
        Me.TabPage3.Controls.Add(Me.ComboBoxIN2Type)
        Me.TabPage3.Controls.Add(Me.Label188)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'GroupBoxIngresso2
        '
        resources.ApplyResources(Me.GroupBoxIngresso2, "GroupBoxIngresso2")
        Me.GroupBoxIngresso2.Controls.Add(Me.ComboBox_Speed2)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label153)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label154)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label155)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label163)
        Me.GroupBoxIngresso2.Controls.Add(Me.nudFineScalaIngresso2)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label164)
        Me.GroupBoxIngresso2.Controls.Add(Me.nudInizioScalaIngresso2)
        Me.GroupBoxIngresso2.Controls.Add(Me.tbUnitaMisuraFi2)
        Me.GroupBoxIngresso2.Controls.Add(Me.nudFineScala2)
        Me.GroupBoxIngresso2.Controls.Add(Me.tbUnitaMisuraIn2)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label165)
        Me.GroupBoxIngresso2.Controls.Add(Me.nudInizioScala2)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label167)
        Me.GroupBoxIngresso2.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso2.Name = "GroupBoxIngresso2"
        Me.GroupBoxIngresso2.TabStop = False
        '
        'ComboBox_Speed2
        '
        resources.ApplyResources(Me.ComboBox_Speed2, "ComboBox_Speed2")
        Me.ComboBox_Speed2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed2.FormattingEnabled = True
        Me.ComboBox_Speed2.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed2.Items"), resources.GetString("ComboBox_Speed2.Items1"), resources.GetString("ComboBox_Speed2.Items2"), resources.GetString("ComboBox_Speed2.Items3")})
        Me.ComboBox_Speed2.Name = "ComboBox_Speed2"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        '
        'nudFineScalaIngresso2
        '
        resources.ApplyResources(Me.nudFineScalaIngresso2, "nudFineScalaIngresso2")
        Me.nudFineScalaIngresso2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso2.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso2.Name = "nudFineScalaIngresso2"
        Me.nudFineScalaIngresso2.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'Label164
        '
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Name = "Label164"
        '
        'nudInizioScalaIngresso2
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso2, "nudInizioScalaIngresso2")
        Me.nudInizioScalaIngresso2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso2.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso2.Name = "nudInizioScalaIngresso2"
        Me.nudInizioScalaIngresso2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbUnitaMisuraFi2
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi2, "tbUnitaMisuraFi2")
        Me.tbUnitaMisuraFi2.Name = "tbUnitaMisuraFi2"
        Me.tbUnitaMisuraFi2.ReadOnly = True
        '
        'nudFineScala2
        '
        resources.ApplyResources(Me.nudFineScala2, "nudFineScala2")
        Me.nudFineScala2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala2.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala2.Name = "nudFineScala2"
        Me.nudFineScala2.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn2
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn2, "tbUnitaMisuraIn2")
        Me.tbUnitaMisuraIn2.Name = "tbUnitaMisuraIn2"
        Me.tbUnitaMisuraIn2.ReadOnly = True
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Name = "Label165"
        '
        'nudInizioScala2
        '
        resources.ApplyResources(Me.nudInizioScala2, "nudInizioScala2")
        Me.nudInizioScala2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala2.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala2.Name = "nudInizioScala2"
        Me.nudInizioScala2.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label167
        '
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Name = "Label167"
        '
        'ComboBoxIN2Type
        '
        resources.ApplyResources(Me.ComboBoxIN2Type, "ComboBoxIN2Type")
        Me.ComboBoxIN2Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN2Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN2Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN2Type.FormattingEnabled = True
        Me.ComboBoxIN2Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN2Type.Items"), resources.GetString("ComboBoxIN2Type.Items1"), resources.GetString("ComboBoxIN2Type.Items2")})
        Me.ComboBoxIN2Type.Name = "ComboBoxIN2Type"
        '
        'Label188
        '
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.Color.White
        Me.Label188.Name = "Label188"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.GroupBoxIngresso3)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.ComboBoxIN3Type)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'GroupBoxIngresso3
        '
        resources.ApplyResources(Me.GroupBoxIngresso3, "GroupBoxIngresso3")
        Me.GroupBoxIngresso3.Controls.Add(Me.Label195)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label73)
        Me.GroupBoxIngresso3.Controls.Add(Me.ComboBox_Speed3)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label70)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label71)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label72)
        Me.GroupBoxIngresso3.Controls.Add(Me.nudFineScalaIngresso3)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label74)
        Me.GroupBoxIngresso3.Controls.Add(Me.nudInizioScalaIngresso3)
        Me.GroupBoxIngresso3.Controls.Add(Me.tbUnitaMisuraFi3)
        Me.GroupBoxIngresso3.Controls.Add(Me.nudFineScala3)
        Me.GroupBoxIngresso3.Controls.Add(Me.tbUnitaMisuraIn3)
        Me.GroupBoxIngresso3.Controls.Add(Me.nudInizioScala3)
        Me.GroupBoxIngresso3.Controls.Add(Me.Label77)
        Me.GroupBoxIngresso3.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso3.Name = "GroupBoxIngresso3"
        Me.GroupBoxIngresso3.TabStop = False
        '
        'Label195
        '
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.Color.White
        Me.Label195.Name = "Label195"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        '
        'ComboBox_Speed3
        '
        resources.ApplyResources(Me.ComboBox_Speed3, "ComboBox_Speed3")
        Me.ComboBox_Speed3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed3.FormattingEnabled = True
        Me.ComboBox_Speed3.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed3.Items"), resources.GetString("ComboBox_Speed3.Items1"), resources.GetString("ComboBox_Speed3.Items2"), resources.GetString("ComboBox_Speed3.Items3")})
        Me.ComboBox_Speed3.Name = "ComboBox_Speed3"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        '
        'nudFineScalaIngresso3
        '
        resources.ApplyResources(Me.nudFineScalaIngresso3, "nudFineScalaIngresso3")
        Me.nudFineScalaIngresso3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso3.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso3.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso3.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso3.Name = "nudFineScalaIngresso3"
        Me.nudFineScalaIngresso3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        '
        'nudInizioScalaIngresso3
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso3, "nudInizioScalaIngresso3")
        Me.nudInizioScalaIngresso3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso3.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso3.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso3.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso3.Name = "nudInizioScalaIngresso3"
        Me.nudInizioScalaIngresso3.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'tbUnitaMisuraFi3
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi3, "tbUnitaMisuraFi3")
        Me.tbUnitaMisuraFi3.Name = "tbUnitaMisuraFi3"
        Me.tbUnitaMisuraFi3.ReadOnly = True
        '
        'nudFineScala3
        '
        resources.ApplyResources(Me.nudFineScala3, "nudFineScala3")
        Me.nudFineScala3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala3.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala3.Name = "nudFineScala3"
        Me.nudFineScala3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn3
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn3, "tbUnitaMisuraIn3")
        Me.tbUnitaMisuraIn3.Name = "tbUnitaMisuraIn3"
        Me.tbUnitaMisuraIn3.ReadOnly = True
        '
        'nudInizioScala3
        '
        resources.ApplyResources(Me.nudInizioScala3, "nudInizioScala3")
        Me.nudInizioScala3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala3.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala3.Name = "nudInizioScala3"
        Me.nudInizioScala3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        '
        'ComboBoxIN3Type
        '
        resources.ApplyResources(Me.ComboBoxIN3Type, "ComboBoxIN3Type")
        Me.ComboBoxIN3Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN3Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN3Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN3Type.FormattingEnabled = True
        Me.ComboBoxIN3Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN3Type.Items"), resources.GetString("ComboBoxIN3Type.Items1"), resources.GetString("ComboBoxIN3Type.Items2")})
        Me.ComboBoxIN3Type.Name = "ComboBoxIN3Type"
        '
        'TabPage26
        '
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.DratefenGroupBox2)
        Me.TabPage26.Controls.Add(Me.DratefenGroupBox1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label162)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'DratefenGroupBox2
        '
        resources.ApplyResources(Me.DratefenGroupBox2, "DratefenGroupBox2")
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog4)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog5)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog1)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP4)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog2)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP3)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog3)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP5)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP2)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog6)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP6)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog7)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP1)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP8)
        Me.DratefenGroupBox2.Controls.Add(Me.LabelDIP7)
        Me.DratefenGroupBox2.Controls.Add(Me.picSwitchAnalog8)
        Me.DratefenGroupBox2.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.TabStop = False
        '
        'picSwitchAnalog4
        '
        resources.ApplyResources(Me.picSwitchAnalog4, "picSwitchAnalog4")
        Me.picSwitchAnalog4.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog4.Name = "picSwitchAnalog4"
        Me.picSwitchAnalog4.TabStop = False
        '
        'picSwitchAnalog5
        '
        resources.ApplyResources(Me.picSwitchAnalog5, "picSwitchAnalog5")
        Me.picSwitchAnalog5.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog5.Name = "picSwitchAnalog5"
        Me.picSwitchAnalog5.TabStop = False
        '
        'picSwitchAnalog1
        '
        resources.ApplyResources(Me.picSwitchAnalog1, "picSwitchAnalog1")
        Me.picSwitchAnalog1.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog1.Name = "picSwitchAnalog1"
        Me.picSwitchAnalog1.TabStop = False
        '
        'LabelDIP4
        '
        resources.ApplyResources(Me.LabelDIP4, "LabelDIP4")
        Me.LabelDIP4.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP4.ForeColor = System.Drawing.Color.White
        Me.LabelDIP4.Name = "LabelDIP4"
        '
        'picSwitchAnalog2
        '
        resources.ApplyResources(Me.picSwitchAnalog2, "picSwitchAnalog2")
        Me.picSwitchAnalog2.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog2.Name = "picSwitchAnalog2"
        Me.picSwitchAnalog2.TabStop = False
        '
        'LabelDIP3
        '
        resources.ApplyResources(Me.LabelDIP3, "LabelDIP3")
        Me.LabelDIP3.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP3.ForeColor = System.Drawing.Color.White
        Me.LabelDIP3.Name = "LabelDIP3"
        '
        'picSwitchAnalog3
        '
        resources.ApplyResources(Me.picSwitchAnalog3, "picSwitchAnalog3")
        Me.picSwitchAnalog3.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog3.Name = "picSwitchAnalog3"
        Me.picSwitchAnalog3.TabStop = False
        '
        'LabelDIP5
        '
        resources.ApplyResources(Me.LabelDIP5, "LabelDIP5")
        Me.LabelDIP5.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP5.ForeColor = System.Drawing.Color.White
        Me.LabelDIP5.Name = "LabelDIP5"
        '
        'LabelDIP2
        '
        resources.ApplyResources(Me.LabelDIP2, "LabelDIP2")
        Me.LabelDIP2.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP2.ForeColor = System.Drawing.Color.White
        Me.LabelDIP2.Name = "LabelDIP2"
        '
        'picSwitchAnalog6
        '
        resources.ApplyResources(Me.picSwitchAnalog6, "picSwitchAnalog6")
        Me.picSwitchAnalog6.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog6.Name = "picSwitchAnalog6"
        Me.picSwitchAnalog6.TabStop = False
        '
        'LabelDIP6
        '
        resources.ApplyResources(Me.LabelDIP6, "LabelDIP6")
        Me.LabelDIP6.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP6.ForeColor = System.Drawing.Color.White
        Me.LabelDIP6.Name = "LabelDIP6"
        '
        'picSwitchAnalog7
        '
        resources.ApplyResources(Me.picSwitchAnalog7, "picSwitchAnalog7")
        Me.picSwitchAnalog7.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog7.Name = "picSwitchAnalog7"
        Me.picSwitchAnalog7.TabStop = False
        '
        'LabelDIP1
        '
        resources.ApplyResources(Me.LabelDIP1, "LabelDIP1")
        Me.LabelDIP1.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP1.ForeColor = System.Drawing.Color.White
        Me.LabelDIP1.Name = "LabelDIP1"
        '
        'LabelDIP8
        '
        resources.ApplyResources(Me.LabelDIP8, "LabelDIP8")
        Me.LabelDIP8.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP8.ForeColor = System.Drawing.Color.White
        Me.LabelDIP8.Name = "LabelDIP8"
        '
        'LabelDIP7
        '
        resources.ApplyResources(Me.LabelDIP7, "LabelDIP7")
        Me.LabelDIP7.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP7.ForeColor = System.Drawing.Color.White
        Me.LabelDIP7.Name = "LabelDIP7"
        '
        'picSwitchAnalog8
        '
        resources.ApplyResources(Me.picSwitchAnalog8, "picSwitchAnalog8")
        Me.picSwitchAnalog8.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAnalog8.Name = "picSwitchAnalog8"
        Me.picSwitchAnalog8.TabStop = False
        '
        'DratefenGroupBox1
        '
        resources.ApplyResources(Me.DratefenGroupBox1, "DratefenGroupBox1")
        Me.DratefenGroupBox1.Controls.Add(Me.LabelBaud)
        Me.DratefenGroupBox1.Controls.Add(Me.LabelAddr)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr3)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr8)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr2)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr9)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr1)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr7)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr10)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr4)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr6)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr5)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr9)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr6)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr5)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr7)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr10)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr8)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr4)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr1)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr3)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr2)
        Me.DratefenGroupBox1.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox1.Name = "DratefenGroupBox1"
        Me.DratefenGroupBox1.TabStop = False
        '
        'LabelBaud
        '
        resources.ApplyResources(Me.LabelBaud, "LabelBaud")
        Me.LabelBaud.BackColor = System.Drawing.Color.Transparent
        Me.LabelBaud.ForeColor = System.Drawing.Color.White
        Me.LabelBaud.Name = "LabelBaud"
        '
        'LabelAddr
        '
        resources.ApplyResources(Me.LabelAddr, "LabelAddr")
        Me.LabelAddr.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddr.ForeColor = System.Drawing.Color.White
        Me.LabelAddr.Name = "LabelAddr"
        '
        'picSwitchAddr3
        '
        resources.ApplyResources(Me.picSwitchAddr3, "picSwitchAddr3")
        Me.picSwitchAddr3.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr3.Name = "picSwitchAddr3"
        Me.picSwitchAddr3.TabStop = False
        '
        'labelSwitchAddr8
        '
        resources.ApplyResources(Me.labelSwitchAddr8, "labelSwitchAddr8")
        Me.labelSwitchAddr8.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr8.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr8.Name = "labelSwitchAddr8"
        '
        'picSwitchAddr2
        '
        resources.ApplyResources(Me.picSwitchAddr2, "picSwitchAddr2")
        Me.picSwitchAddr2.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr2.Name = "picSwitchAddr2"
        Me.picSwitchAddr2.TabStop = False
        '
        'picSwitchAddr9
        '
        resources.ApplyResources(Me.picSwitchAddr9, "picSwitchAddr9")
        Me.picSwitchAddr9.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr9.Name = "picSwitchAddr9"
        Me.picSwitchAddr9.TabStop = False
        '
        'picSwitchAddr1
        '
        resources.ApplyResources(Me.picSwitchAddr1, "picSwitchAddr1")
        Me.picSwitchAddr1.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr1.Name = "picSwitchAddr1"
        Me.picSwitchAddr1.TabStop = False
        '
        'labelSwitchAddr7
        '
        resources.ApplyResources(Me.labelSwitchAddr7, "labelSwitchAddr7")
        Me.labelSwitchAddr7.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr7.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr7.Name = "labelSwitchAddr7"
        '
        'picSwitchAddr10
        '
        resources.ApplyResources(Me.picSwitchAddr10, "picSwitchAddr10")
        Me.picSwitchAddr10.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr10.Name = "picSwitchAddr10"
        Me.picSwitchAddr10.TabStop = False
        '
        'picSwitchAddr4
        '
        resources.ApplyResources(Me.picSwitchAddr4, "picSwitchAddr4")
        Me.picSwitchAddr4.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr4.Name = "picSwitchAddr4"
        Me.picSwitchAddr4.TabStop = False
        '
        'labelSwitchAddr6
        '
        resources.ApplyResources(Me.labelSwitchAddr6, "labelSwitchAddr6")
        Me.labelSwitchAddr6.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr6.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr6.Name = "labelSwitchAddr6"
        '
        'picSwitchAddr5
        '
        resources.ApplyResources(Me.picSwitchAddr5, "picSwitchAddr5")
        Me.picSwitchAddr5.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr5.Name = "picSwitchAddr5"
        Me.picSwitchAddr5.TabStop = False
        '
        'labelSwitchAddr9
        '
        resources.ApplyResources(Me.labelSwitchAddr9, "labelSwitchAddr9")
        Me.labelSwitchAddr9.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr9.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr9.Name = "labelSwitchAddr9"
        '
        'picSwitchAddr6
        '
        resources.ApplyResources(Me.picSwitchAddr6, "picSwitchAddr6")
        Me.picSwitchAddr6.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr6.Name = "picSwitchAddr6"
        Me.picSwitchAddr6.TabStop = False
        '
        'labelSwitchAddr5
        '
        resources.ApplyResources(Me.labelSwitchAddr5, "labelSwitchAddr5")
        Me.labelSwitchAddr5.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr5.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr5.Name = "labelSwitchAddr5"
        '
        'picSwitchAddr7
        '
        resources.ApplyResources(Me.picSwitchAddr7, "picSwitchAddr7")
        Me.picSwitchAddr7.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr7.Name = "picSwitchAddr7"
        Me.picSwitchAddr7.TabStop = False
        '
        'labelSwitchAddr10
        '
        resources.ApplyResources(Me.labelSwitchAddr10, "labelSwitchAddr10")
        Me.labelSwitchAddr10.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr10.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr10.Name = "labelSwitchAddr10"
        '
        'picSwitchAddr8
        '
        resources.ApplyResources(Me.picSwitchAddr8, "picSwitchAddr8")
        Me.picSwitchAddr8.BackgroundImage = My.Resources.Resources.dip_generic_off
        Me.picSwitchAddr8.Name = "picSwitchAddr8"
        Me.picSwitchAddr8.TabStop = False
        '
        'labelSwitchAddr4
        '
        resources.ApplyResources(Me.labelSwitchAddr4, "labelSwitchAddr4")
        Me.labelSwitchAddr4.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr4.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr4.Name = "labelSwitchAddr4"
        '
        'labelSwitchAddr1
        '
        resources.ApplyResources(Me.labelSwitchAddr1, "labelSwitchAddr1")
        Me.labelSwitchAddr1.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr1.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr1.Name = "labelSwitchAddr1"
        '
        'labelSwitchAddr3
        '
        resources.ApplyResources(Me.labelSwitchAddr3, "labelSwitchAddr3")
        Me.labelSwitchAddr3.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr3.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr3.Name = "labelSwitchAddr3"
        '
        'labelSwitchAddr2
        '
        resources.ApplyResources(Me.labelSwitchAddr2, "labelSwitchAddr2")
        Me.labelSwitchAddr2.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr2.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr2.Name = "labelSwitchAddr2"
        '
        'Btn_InviaCfg
        '
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
    End Sub

End Class
