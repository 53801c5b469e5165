Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.btnDefault = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.picLine5 = New System.Windows.Forms.PictureBox
        Me.btnLine5 = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.picLine3 = New System.Windows.Forms.PictureBox
        Me.btnLine3 = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.picLine2 = New System.Windows.Forms.PictureBox
        Me.btnLine2 = New System.Windows.Forms.Button
        Me.Label91 = New System.Windows.Forms.Label
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.picLine4 = New System.Windows.Forms.PictureBox
        Me.btnLine4 = New System.Windows.Forms.Button
        Me.btnLine1 = New System.Windows.Forms.Button
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtTimeout = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtError = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.picTmColor = New System.Windows.Forms.PictureBox
        Me.btnTmColor = New System.Windows.Forms.Button
        Me.Label86 = New System.Windows.Forms.Label
        Me.picErColor = New System.Windows.Forms.PictureBox
        Me.btnErColor = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.picUColor = New System.Windows.Forms.PictureBox
        Me.btnULColor = New System.Windows.Forms.Button
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.cboFonts = New System.Windows.Forms.ComboBox
        Me.picGBColor = New System.Windows.Forms.PictureBox
        Me.btnGBcolor = New System.Windows.Forms.Button
        Me.Label64 = New System.Windows.Forms.Label
        Me.picBcolor = New System.Windows.Forms.PictureBox
        Me.picLColor = New System.Windows.Forms.PictureBox
        Me.btnLBColor = New System.Windows.Forms.Button
        Me.btnWBColor = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.cboLineWidth = New System.Windows.Forms.ComboBox
        Me.picLBColor = New System.Windows.Forms.Label
        Me.picWBColor = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cboLFontSize = New System.Windows.Forms.ComboBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtHTTPTimeout = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkOldPing = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtPingTTL = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtPingTimeout = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.chkNoFragment = New System.Windows.Forms.CheckBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnAgent = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAReloadInterval = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAgentFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnLogFile = New System.Windows.Forms.Button
        Me.Label52 = New System.Windows.Forms.Label
        Me.btnLog = New System.Windows.Forms.Button
        Me.chkLogSpikes = New System.Windows.Forms.CheckBox
        Me.txtLogFailedTimes = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.chkSaveLog = New System.Windows.Forms.CheckBox
        Me.txtLogFile = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.cboRandomization = New System.Windows.Forms.ComboBox
        Me.chkStartMax = New System.Windows.Forms.CheckBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtPingInterval = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.chkShowLabels = New System.Windows.Forms.CheckBox
        Me.txtAllowedFailures = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnServerFile = New System.Windows.Forms.Button
        Me.txtInputFile = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtRInterval = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Monitor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prot = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Log = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Randomize = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTmColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGBColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBcolor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(538, 351)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.Location = New System.Drawing.Point(3, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(76, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Save"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'btnDefault
        '
        Me.btnDefault.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDefault.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDefault.Location = New System.Drawing.Point(12, 357)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(67, 23)
        Me.btnDefault.TabIndex = 2
        Me.btnDefault.Text = "Defaults"
        '
        'btnHelp
        '
        Me.btnHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnHelp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnHelp.Location = New System.Drawing.Point(85, 357)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(67, 23)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "Help"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(188, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(316, 23)
        Me.lblStatus.TabIndex = 4
        Me.lblStatus.Text = "Program restart may be required to apply some settings..."
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label105)
        Me.TabPage4.Controls.Add(Me.Label101)
        Me.TabPage4.Controls.Add(Me.Label104)
        Me.TabPage4.Controls.Add(Me.Label103)
        Me.TabPage4.Controls.Add(Me.Label102)
        Me.TabPage4.Controls.Add(Me.Label100)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(664, 304)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "About"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(25, 251)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(615, 45)
        Me.Label105.TabIndex = 5
        Me.Label105.Text = "Label105"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(88, 87)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(491, 13)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "Label101"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(97, 199)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(482, 17)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "Label104"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(94, 160)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(485, 17)
        Me.Label103.TabIndex = 2
        Me.Label103.Text = "Label103"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.ForeColor = System.Drawing.Color.Maroon
        Me.Label102.Location = New System.Drawing.Point(91, 124)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(488, 14)
        Me.Label102.TabIndex = 1
        Me.Label102.Text = "Label102"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label100.Location = New System.Drawing.Point(82, 27)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(497, 38)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "Label100"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DataGridView1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(664, 304)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Sensors"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Number, Me.Monitor, Me.Label, Me.Prot, Me.Log, Me.Randomize})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.Size = New System.Drawing.Size(652, 292)
        Me.DataGridView1.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(664, 304)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "GUI"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.picLine5)
        Me.GroupBox4.Controls.Add(Me.btnLine5)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.picLine3)
        Me.GroupBox4.Controls.Add(Me.btnLine3)
        Me.GroupBox4.Controls.Add(Me.Label90)
        Me.GroupBox4.Controls.Add(Me.picLine2)
        Me.GroupBox4.Controls.Add(Me.btnLine2)
        Me.GroupBox4.Controls.Add(Me.Label91)
        Me.GroupBox4.Controls.Add(Me.picLine1)
        Me.GroupBox4.Controls.Add(Me.picLine4)
        Me.GroupBox4.Controls.Add(Me.btnLine4)
        Me.GroupBox4.Controls.Add(Me.btnLine1)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.txtTimeout)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.txtError)
        Me.GroupBox4.Controls.Add(Me.Label88)
        Me.GroupBox4.Controls.Add(Me.picTmColor)
        Me.GroupBox4.Controls.Add(Me.btnTmColor)
        Me.GroupBox4.Controls.Add(Me.Label86)
        Me.GroupBox4.Controls.Add(Me.picErColor)
        Me.GroupBox4.Controls.Add(Me.btnErColor)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.picUColor)
        Me.GroupBox4.Controls.Add(Me.btnULColor)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.cboFonts)
        Me.GroupBox4.Controls.Add(Me.picGBColor)
        Me.GroupBox4.Controls.Add(Me.btnGBcolor)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.picBcolor)
        Me.GroupBox4.Controls.Add(Me.picLColor)
        Me.GroupBox4.Controls.Add(Me.btnLBColor)
        Me.GroupBox4.Controls.Add(Me.btnWBColor)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.cboLineWidth)
        Me.GroupBox4.Controls.Add(Me.picLBColor)
        Me.GroupBox4.Controls.Add(Me.picWBColor)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.cboLFontSize)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(629, 280)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Interface"
        '
        'picLine5
        '
        Me.picLine5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLine5.Location = New System.Drawing.Point(333, 145)
        Me.picLine5.Name = "picLine5"
        Me.picLine5.Size = New System.Drawing.Size(26, 20)
        Me.picLine5.TabIndex = 61
        Me.picLine5.TabStop = False
        '
        'btnLine5
        '
        Me.btnLine5.Location = New System.Drawing.Point(365, 143)
        Me.btnLine5.Name = "btnLine5"
        Me.btnLine5.Size = New System.Drawing.Size(68, 23)
        Me.btnLine5.TabIndex = 13
        Me.btnLine5.Text = "Select"
        Me.btnLine5.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(236, 148)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(95, 13)
        Me.Label89.TabIndex = 59
        Me.Label89.Text = "Graph 701 and Up"
        '
        'picLine3
        '
        Me.picLine3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLine3.Location = New System.Drawing.Point(333, 86)
        Me.picLine3.Name = "picLine3"
        Me.picLine3.Size = New System.Drawing.Size(26, 20)
        Me.picLine3.TabIndex = 58
        Me.picLine3.TabStop = False
        '
        'btnLine3
        '
        Me.btnLine3.Location = New System.Drawing.Point(365, 85)
        Me.btnLine3.Name = "btnLine3"
        Me.btnLine3.Size = New System.Drawing.Size(68, 23)
        Me.btnLine3.TabIndex = 11
        Me.btnLine3.Text = "Select"
        Me.btnLine3.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(236, 89)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(84, 13)
        Me.Label90.TabIndex = 56
        Me.Label90.Text = "Graph 121 - 250"
        '
        'picLine2
        '
        Me.picLine2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLine2.Location = New System.Drawing.Point(333, 57)
        Me.picLine2.Name = "picLine2"
        Me.picLine2.Size = New System.Drawing.Size(26, 20)
        Me.picLine2.TabIndex = 55
        Me.picLine2.TabStop = False
        '
        'btnLine2
        '
        Me.btnLine2.Location = New System.Drawing.Point(365, 56)
        Me.btnLine2.Name = "btnLine2"
        Me.btnLine2.Size = New System.Drawing.Size(68, 23)
        Me.btnLine2.TabIndex = 10
        Me.btnLine2.Text = "Select"
        Me.btnLine2.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(236, 60)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(78, 13)
        Me.Label91.TabIndex = 53
        Me.Label91.Text = "Graph 11 - 120"
        '
        'picLine1
        '
        Me.picLine1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLine1.Location = New System.Drawing.Point(333, 29)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(26, 20)
        Me.picLine1.TabIndex = 52
        Me.picLine1.TabStop = False
        '
        'picLine4
        '
        Me.picLine4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLine4.Location = New System.Drawing.Point(333, 115)
        Me.picLine4.Name = "picLine4"
        Me.picLine4.Size = New System.Drawing.Size(26, 20)
        Me.picLine4.TabIndex = 51
        Me.picLine4.TabStop = False
        '
        'btnLine4
        '
        Me.btnLine4.Location = New System.Drawing.Point(365, 114)
        Me.btnLine4.Name = "btnLine4"
        Me.btnLine4.Size = New System.Drawing.Size(68, 23)
        Me.btnLine4.TabIndex = 12
        Me.btnLine4.Text = "Select"
        Me.btnLine4.UseVisualStyleBackColor = True
        '
        'btnLine1
        '
        Me.btnLine1.Location = New System.Drawing.Point(365, 27)
        Me.btnLine1.Name = "btnLine1"
        Me.btnLine1.Size = New System.Drawing.Size(68, 23)
        Me.btnLine1.TabIndex = 9
        Me.btnLine1.Text = "Select"
        Me.btnLine1.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(236, 118)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(81, 13)
        Me.Label92.TabIndex = 48
        Me.Label92.Text = "Graph 251 -700"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(236, 31)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(89, 13)
        Me.Label93.TabIndex = 47
        Me.Label93.Text = "Graph Line 1 - 10"
        '
        'txtTimeout
        '
        Me.txtTimeout.Location = New System.Drawing.Point(113, 229)
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.Size = New System.Drawing.Size(100, 20)
        Me.txtTimeout.TabIndex = 8
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(16, 232)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(69, 13)
        Me.Label87.TabIndex = 44
        Me.Label87.Text = "Timeout Text"
        '
        'txtError
        '
        Me.txtError.Location = New System.Drawing.Point(113, 203)
        Me.txtError.Name = "txtError"
        Me.txtError.Size = New System.Drawing.Size(100, 20)
        Me.txtError.TabIndex = 7
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(16, 207)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(53, 13)
        Me.Label88.TabIndex = 42
        Me.Label88.Text = "Error Text"
        '
        'picTmColor
        '
        Me.picTmColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTmColor.Location = New System.Drawing.Point(113, 174)
        Me.picTmColor.Name = "picTmColor"
        Me.picTmColor.Size = New System.Drawing.Size(26, 20)
        Me.picTmColor.TabIndex = 41
        Me.picTmColor.TabStop = False
        '
        'btnTmColor
        '
        Me.btnTmColor.Location = New System.Drawing.Point(145, 172)
        Me.btnTmColor.Name = "btnTmColor"
        Me.btnTmColor.Size = New System.Drawing.Size(68, 23)
        Me.btnTmColor.TabIndex = 6
        Me.btnTmColor.Text = "Select"
        Me.btnTmColor.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(16, 177)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(94, 13)
        Me.Label86.TabIndex = 39
        Me.Label86.Text = "Timeout Text/Line"
        '
        'picErColor
        '
        Me.picErColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErColor.Location = New System.Drawing.Point(113, 145)
        Me.picErColor.Name = "picErColor"
        Me.picErColor.Size = New System.Drawing.Size(26, 20)
        Me.picErColor.TabIndex = 38
        Me.picErColor.TabStop = False
        '
        'btnErColor
        '
        Me.btnErColor.Location = New System.Drawing.Point(145, 143)
        Me.btnErColor.Name = "btnErColor"
        Me.btnErColor.Size = New System.Drawing.Size(68, 23)
        Me.btnErColor.TabIndex = 5
        Me.btnErColor.Text = "Select"
        Me.btnErColor.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(16, 148)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(80, 13)
        Me.Label85.TabIndex = 36
        Me.Label85.Text = "Error Text Color"
        '
        'picUColor
        '
        Me.picUColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUColor.Location = New System.Drawing.Point(113, 86)
        Me.picUColor.Name = "picUColor"
        Me.picUColor.Size = New System.Drawing.Size(26, 20)
        Me.picUColor.TabIndex = 35
        Me.picUColor.TabStop = False
        '
        'btnULColor
        '
        Me.btnULColor.Location = New System.Drawing.Point(145, 85)
        Me.btnULColor.Name = "btnULColor"
        Me.btnULColor.Size = New System.Drawing.Size(68, 23)
        Me.btnULColor.TabIndex = 3
        Me.btnULColor.Text = "Select"
        Me.btnULColor.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(16, 89)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(92, 13)
        Me.Label62.TabIndex = 33
        Me.Label62.Text = "Upper Label Color"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(236, 205)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 13)
        Me.Label61.TabIndex = 32
        Me.Label61.Text = "Low Label Font"
        '
        'cboFonts
        '
        Me.cboFonts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFonts.FormattingEnabled = True
        Me.cboFonts.Items.AddRange(New Object() {"Arial", "Lucida Console", "Microsoft Sans Serif"})
        Me.cboFonts.Location = New System.Drawing.Point(333, 201)
        Me.cboFonts.Name = "cboFonts"
        Me.cboFonts.Size = New System.Drawing.Size(100, 21)
        Me.cboFonts.TabIndex = 15
        '
        'picGBColor
        '
        Me.picGBColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGBColor.Location = New System.Drawing.Point(113, 57)
        Me.picGBColor.Name = "picGBColor"
        Me.picGBColor.Size = New System.Drawing.Size(26, 20)
        Me.picGBColor.TabIndex = 30
        Me.picGBColor.TabStop = False
        '
        'btnGBcolor
        '
        Me.btnGBcolor.Location = New System.Drawing.Point(145, 56)
        Me.btnGBcolor.Name = "btnGBcolor"
        Me.btnGBcolor.Size = New System.Drawing.Size(68, 23)
        Me.btnGBcolor.TabIndex = 2
        Me.btnGBcolor.Text = "Select"
        Me.btnGBcolor.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(16, 60)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(91, 13)
        Me.Label64.TabIndex = 28
        Me.Label64.Text = "Graph Back Color"
        '
        'picBcolor
        '
        Me.picBcolor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBcolor.Location = New System.Drawing.Point(113, 29)
        Me.picBcolor.Name = "picBcolor"
        Me.picBcolor.Size = New System.Drawing.Size(26, 20)
        Me.picBcolor.TabIndex = 27
        Me.picBcolor.TabStop = False
        '
        'picLColor
        '
        Me.picLColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLColor.Location = New System.Drawing.Point(113, 115)
        Me.picLColor.Name = "picLColor"
        Me.picLColor.Size = New System.Drawing.Size(26, 20)
        Me.picLColor.TabIndex = 26
        Me.picLColor.TabStop = False
        '
        'btnLBColor
        '
        Me.btnLBColor.Location = New System.Drawing.Point(145, 114)
        Me.btnLBColor.Name = "btnLBColor"
        Me.btnLBColor.Size = New System.Drawing.Size(68, 23)
        Me.btnLBColor.TabIndex = 4
        Me.btnLBColor.Text = "Select"
        Me.btnLBColor.UseVisualStyleBackColor = True
        '
        'btnWBColor
        '
        Me.btnWBColor.Location = New System.Drawing.Point(145, 27)
        Me.btnWBColor.Name = "btnWBColor"
        Me.btnWBColor.Size = New System.Drawing.Size(68, 23)
        Me.btnWBColor.TabIndex = 1
        Me.btnWBColor.Text = "Select"
        Me.btnWBColor.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(236, 178)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 13)
        Me.Label63.TabIndex = 21
        Me.Label63.Text = "Graph Line Width"
        '
        'cboLineWidth
        '
        Me.cboLineWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineWidth.FormattingEnabled = True
        Me.cboLineWidth.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboLineWidth.Location = New System.Drawing.Point(333, 174)
        Me.cboLineWidth.Name = "cboLineWidth"
        Me.cboLineWidth.Size = New System.Drawing.Size(100, 21)
        Me.cboLineWidth.TabIndex = 14
        '
        'picLBColor
        '
        Me.picLBColor.AutoSize = True
        Me.picLBColor.Location = New System.Drawing.Point(16, 118)
        Me.picLBColor.Name = "picLBColor"
        Me.picLBColor.Size = New System.Drawing.Size(92, 13)
        Me.picLBColor.TabIndex = 19
        Me.picLBColor.Text = "Lower Label Color"
        '
        'picWBColor
        '
        Me.picWBColor.AutoSize = True
        Me.picWBColor.Location = New System.Drawing.Point(16, 31)
        Me.picWBColor.Name = "picWBColor"
        Me.picWBColor.Size = New System.Drawing.Size(92, 13)
        Me.picWBColor.TabIndex = 17
        Me.picWBColor.Text = "Background Color"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(236, 232)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(88, 13)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "Low Label F Size"
        '
        'cboLFontSize
        '
        Me.cboLFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLFontSize.FormattingEnabled = True
        Me.cboLFontSize.Items.AddRange(New Object() {"9", "10", "12", "14", "16", "18"})
        Me.cboLFontSize.Location = New System.Drawing.Point(333, 228)
        Me.cboLFontSize.Name = "cboLFontSize"
        Me.cboLFontSize.Size = New System.Drawing.Size(100, 21)
        Me.cboLFontSize.TabIndex = 16
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox5)
        Me.TabPage7.Controls.Add(Me.GroupBox1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(664, 304)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Protocols"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.txtHTTPTimeout)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 197)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(305, 92)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "HTTP Protocol"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(214, 30)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 13)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "ms"
        '
        'txtHTTPTimeout
        '
        Me.txtHTTPTimeout.Location = New System.Drawing.Point(108, 27)
        Me.txtHTTPTimeout.Name = "txtHTTPTimeout"
        Me.txtHTTPTimeout.Size = New System.Drawing.Size(100, 20)
        Me.txtHTTPTimeout.TabIndex = 10
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 30)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 13)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "HTTP Timeout"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOldPing)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtPingTTL)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtPingTimeout)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.chkNoFragment)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 180)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ICMP Protocol"
        '
        'chkOldPing
        '
        Me.chkOldPing.AutoSize = True
        Me.chkOldPing.Enabled = False
        Me.chkOldPing.Location = New System.Drawing.Point(20, 55)
        Me.chkOldPing.Name = "chkOldPing"
        Me.chkOldPing.Size = New System.Drawing.Size(118, 17)
        Me.chkOldPing.TabIndex = 5
        Me.chkOldPing.Text = "Native WIN32 Ping"
        Me.chkOldPing.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(214, 116)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "1-255"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(214, 90)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(20, 13)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "ms"
        '
        'txtPingTTL
        '
        Me.txtPingTTL.Location = New System.Drawing.Point(108, 113)
        Me.txtPingTTL.Name = "txtPingTTL"
        Me.txtPingTTL.Size = New System.Drawing.Size(100, 20)
        Me.txtPingTTL.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(15, 116)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(83, 13)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Ping TTL (hops)"
        '
        'txtPingTimeout
        '
        Me.txtPingTimeout.Location = New System.Drawing.Point(108, 87)
        Me.txtPingTimeout.Name = "txtPingTimeout"
        Me.txtPingTimeout.Size = New System.Drawing.Size(100, 20)
        Me.txtPingTimeout.TabIndex = 6
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(15, 90)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Ping Timeout"
        '
        'chkNoFragment
        '
        Me.chkNoFragment.AutoSize = True
        Me.chkNoFragment.Location = New System.Drawing.Point(20, 32)
        Me.chkNoFragment.Name = "chkNoFragment"
        Me.chkNoFragment.Size = New System.Drawing.Size(110, 17)
        Me.chkNoFragment.TabIndex = 4
        Me.chkNoFragment.Text = "No Fragmentation"
        Me.chkNoFragment.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(664, 304)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnAgent)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtAReloadInterval)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.txtAgentFile)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Location = New System.Drawing.Point(338, 197)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(305, 92)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Remote Agent"
        '
        'btnAgent
        '
        Me.btnAgent.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAgent.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAgent.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAgent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgent.Location = New System.Drawing.Point(210, 26)
        Me.btnAgent.Name = "btnAgent"
        Me.btnAgent.Size = New System.Drawing.Size(51, 21)
        Me.btnAgent.TabIndex = 34
        Me.btnAgent.Text = "locate"
        Me.btnAgent.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(215, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "ms"
        '
        'txtAReloadInterval
        '
        Me.txtAReloadInterval.AcceptsReturn = True
        Me.txtAReloadInterval.Location = New System.Drawing.Point(109, 53)
        Me.txtAReloadInterval.Name = "txtAReloadInterval"
        Me.txtAReloadInterval.Size = New System.Drawing.Size(100, 20)
        Me.txtAReloadInterval.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Reload Interval"
        '
        'txtAgentFile
        '
        Me.txtAgentFile.AcceptsReturn = True
        Me.txtAgentFile.Location = New System.Drawing.Point(109, 27)
        Me.txtAgentFile.Name = "txtAgentFile"
        Me.txtAgentFile.Size = New System.Drawing.Size(100, 20)
        Me.txtAgentFile.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Agent File"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnLogFile)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.btnLog)
        Me.GroupBox7.Controls.Add(Me.chkLogSpikes)
        Me.GroupBox7.Controls.Add(Me.txtLogFailedTimes)
        Me.GroupBox7.Controls.Add(Me.Label98)
        Me.GroupBox7.Controls.Add(Me.chkSaveLog)
        Me.GroupBox7.Controls.Add(Me.txtLogFile)
        Me.GroupBox7.Controls.Add(Me.Label95)
        Me.GroupBox7.Location = New System.Drawing.Point(338, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(305, 180)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Logging"
        '
        'btnLogFile
        '
        Me.btnLogFile.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnLogFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogFile.Location = New System.Drawing.Point(210, 86)
        Me.btnLogFile.Name = "btnLogFile"
        Me.btnLogFile.Size = New System.Drawing.Size(51, 21)
        Me.btnLogFile.TabIndex = 35
        Me.btnLogFile.Text = "locate"
        Me.btnLogFile.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(215, 116)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 13)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "intervals"
        '
        'btnLog
        '
        Me.btnLog.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnLog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLog.Location = New System.Drawing.Point(109, 139)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(100, 23)
        Me.btnLog.TabIndex = 8
        Me.btnLog.Text = "Open Log"
        Me.btnLog.UseVisualStyleBackColor = True
        '
        'chkLogSpikes
        '
        Me.chkLogSpikes.AutoSize = True
        Me.chkLogSpikes.Location = New System.Drawing.Point(20, 55)
        Me.chkLogSpikes.Name = "chkLogSpikes"
        Me.chkLogSpikes.Size = New System.Drawing.Size(79, 17)
        Me.chkLogSpikes.TabIndex = 5
        Me.chkLogSpikes.Text = "Log Spikes"
        Me.chkLogSpikes.UseVisualStyleBackColor = True
        '
        'txtLogFailedTimes
        '
        Me.txtLogFailedTimes.AcceptsReturn = True
        Me.txtLogFailedTimes.Location = New System.Drawing.Point(109, 113)
        Me.txtLogFailedTimes.Name = "txtLogFailedTimes"
        Me.txtLogFailedTimes.Size = New System.Drawing.Size(100, 20)
        Me.txtLogFailedTimes.TabIndex = 7
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(15, 116)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(88, 13)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "Failure Threshold"
        '
        'chkSaveLog
        '
        Me.chkSaveLog.AutoSize = True
        Me.chkSaveLog.Location = New System.Drawing.Point(20, 32)
        Me.chkSaveLog.Name = "chkSaveLog"
        Me.chkSaveLog.Size = New System.Drawing.Size(91, 17)
        Me.chkSaveLog.TabIndex = 4
        Me.chkSaveLog.Text = "Save Log File"
        Me.chkSaveLog.UseVisualStyleBackColor = True
        '
        'txtLogFile
        '
        Me.txtLogFile.AcceptsReturn = True
        Me.txtLogFile.Location = New System.Drawing.Point(109, 87)
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.Size = New System.Drawing.Size(100, 20)
        Me.txtLogFile.TabIndex = 6
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(15, 90)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(78, 13)
        Me.Label95.TabIndex = 19
        Me.Label95.Text = "Failure Log File"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.cboRandomization)
        Me.GroupBox3.Controls.Add(Me.chkStartMax)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtPingInterval)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.chkShowLabels)
        Me.GroupBox3.Controls.Add(Me.txtAllowedFailures)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(305, 180)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Program"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(216, 142)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(22, 13)
        Me.Label58.TabIndex = 25
        Me.Label58.Text = "/\/"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(17, 142)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(77, 13)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "Randomization"
        '
        'cboRandomization
        '
        Me.cboRandomization.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRandomization.FormattingEnabled = True
        Me.cboRandomization.Items.AddRange(New Object() {"0", "5", "10", "25", "50", "75", "100", "125"})
        Me.cboRandomization.Location = New System.Drawing.Point(110, 139)
        Me.cboRandomization.Name = "cboRandomization"
        Me.cboRandomization.Size = New System.Drawing.Size(100, 21)
        Me.cboRandomization.TabIndex = 4
        '
        'chkStartMax
        '
        Me.chkStartMax.AutoSize = True
        Me.chkStartMax.Location = New System.Drawing.Point(19, 55)
        Me.chkStartMax.Name = "chkStartMax"
        Me.chkStartMax.Size = New System.Drawing.Size(100, 17)
        Me.chkStartMax.TabIndex = 1
        Me.chkStartMax.Text = "Start Maximized"
        Me.chkStartMax.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(216, 90)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 13)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "ms"
        '
        'txtPingInterval
        '
        Me.txtPingInterval.Location = New System.Drawing.Point(110, 87)
        Me.txtPingInterval.Name = "txtPingInterval"
        Me.txtPingInterval.Size = New System.Drawing.Size(100, 20)
        Me.txtPingInterval.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(17, 90)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Test Interval"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(216, 116)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(46, 13)
        Me.Label94.TabIndex = 17
        Me.Label94.Text = "intervals"
        '
        'chkShowLabels
        '
        Me.chkShowLabels.AutoSize = True
        Me.chkShowLabels.Location = New System.Drawing.Point(19, 32)
        Me.chkShowLabels.Name = "chkShowLabels"
        Me.chkShowLabels.Size = New System.Drawing.Size(87, 17)
        Me.chkShowLabels.TabIndex = 0
        Me.chkShowLabels.Text = "Show Labels"
        Me.chkShowLabels.UseVisualStyleBackColor = True
        '
        'txtAllowedFailures
        '
        Me.txtAllowedFailures.Location = New System.Drawing.Point(110, 113)
        Me.txtAllowedFailures.Name = "txtAllowedFailures"
        Me.txtAllowedFailures.Size = New System.Drawing.Size(100, 20)
        Me.txtAllowedFailures.TabIndex = 3
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(17, 116)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(83, 13)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Allowed Failures"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnServerFile)
        Me.GroupBox2.Controls.Add(Me.txtInputFile)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.txtRInterval)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 197)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(305, 92)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "External Data"
        '
        'btnServerFile
        '
        Me.btnServerFile.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnServerFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnServerFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnServerFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnServerFile.Location = New System.Drawing.Point(211, 26)
        Me.btnServerFile.Name = "btnServerFile"
        Me.btnServerFile.Size = New System.Drawing.Size(51, 21)
        Me.btnServerFile.TabIndex = 35
        Me.btnServerFile.Text = "locate"
        Me.btnServerFile.UseVisualStyleBackColor = True
        '
        'txtInputFile
        '
        Me.txtInputFile.AcceptsReturn = True
        Me.txtInputFile.Location = New System.Drawing.Point(110, 27)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.Size = New System.Drawing.Size(100, 20)
        Me.txtInputFile.TabIndex = 9
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(17, 30)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(59, 13)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "Sensor File"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(216, 56)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 13)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "ms"
        '
        'txtRInterval
        '
        Me.txtRInterval.Location = New System.Drawing.Point(110, 53)
        Me.txtRInterval.Name = "txtRInterval"
        Me.txtRInterval.Size = New System.Drawing.Size(100, 20)
        Me.txtRInterval.TabIndex = 10
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(17, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(79, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Reload Interval"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(672, 330)
        Me.TabControl1.TabIndex = 1
        '
        'Number
        '
        Me.Number.Frozen = True
        Me.Number.HeaderText = "#"
        Me.Number.MinimumWidth = 10
        Me.Number.Name = "Number"
        Me.Number.ReadOnly = True
        Me.Number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Number.Width = 25
        '
        'Monitor
        '
        Me.Monitor.Frozen = True
        Me.Monitor.HeaderText = "IP / URL Address"
        Me.Monitor.MinimumWidth = 10
        Me.Monitor.Name = "Monitor"
        Me.Monitor.Width = 294
        '
        'Label
        '
        Me.Label.HeaderText = "Label"
        Me.Label.MinimumWidth = 10
        Me.Label.Name = "Label"
        Me.Label.Width = 170
        '
        'Prot
        '
        Me.Prot.HeaderText = "Protocol"
        Me.Prot.Items.AddRange(New Object() {"ICMP", "HTTP", "AGENT"})
        Me.Prot.MinimumWidth = 10
        Me.Prot.Name = "Prot"
        Me.Prot.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Prot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Prot.ToolTipText = "Click Header to switch All"
        Me.Prot.Width = 65
        '
        'Log
        '
        Me.Log.HeaderText = " Log"
        Me.Log.MinimumWidth = 10
        Me.Log.Name = "Log"
        Me.Log.ToolTipText = "Click Header to check/uncheck All"
        Me.Log.Width = 40
        '
        'Randomize
        '
        Me.Randomize.HeaderText = "Rand"
        Me.Randomize.Name = "Randomize"
        Me.Randomize.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Randomize.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Randomize.Width = 40
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 392)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Properties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.picLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTmColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGBColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBcolor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
