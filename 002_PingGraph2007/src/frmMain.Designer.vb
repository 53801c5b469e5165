<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.components = New System.ComponentModel.Container
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lblInf1 = New System.Windows.Forms.Label
        Me.lblInfo2 = New System.Windows.Forms.Label
        Me.lblInfo3 = New System.Windows.Forms.Label
        Me.lblInfo4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MaximizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(4, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(194, 14)
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Label21"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(4, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 14)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(202, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(194, 14)
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Label22"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(202, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(202, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 14)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(400, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(194, 14)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Label23"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(400, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(400, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 14)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Label3"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(598, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(194, 14)
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Label24"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(598, 20)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(598, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 14)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Label4"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(4, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(194, 14)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Label25"
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(4, 128)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.TabIndex = 13
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 14)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Label5"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(202, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(194, 14)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Label26"
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(202, 128)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(202, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 14)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Label6"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(400, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(194, 14)
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "Label27"
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(400, 128)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.TabIndex = 19
        Me.PictureBox7.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(400, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(194, 14)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Label7"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(598, 112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(194, 14)
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Label28"
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(598, 128)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.TabIndex = 22
        Me.PictureBox8.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(598, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(194, 14)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Label8"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(4, 220)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(194, 14)
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "Label29"
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(4, 236)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.TabIndex = 25
        Me.PictureBox9.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 311)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(194, 14)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Label9"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(202, 220)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(194, 14)
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.TabIndex = 27
        Me.Label30.Text = "Label30"
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(202, 236)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.TabIndex = 28
        Me.PictureBox10.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(202, 311)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(194, 14)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Label10"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(400, 220)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(194, 14)
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "Label31"
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(400, 236)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.TabIndex = 31
        Me.PictureBox11.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(400, 311)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(194, 14)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Label11"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(598, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(194, 14)
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.TabIndex = 33
        Me.Label32.Text = "Label32"
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(598, 236)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.TabIndex = 34
        Me.PictureBox12.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(598, 311)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(194, 14)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Label12"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 328)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(194, 14)
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "Label33"
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(4, 344)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.TabIndex = 37
        Me.PictureBox13.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(4, 419)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 14)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Label13"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(202, 328)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(194, 14)
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.TabIndex = 39
        Me.Label34.Text = "Label34"
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(202, 344)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.TabIndex = 40
        Me.PictureBox14.TabStop = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(202, 419)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(194, 14)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Label14"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(400, 328)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(194, 14)
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "Label35"
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(400, 344)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.TabIndex = 43
        Me.PictureBox15.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(400, 419)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(194, 14)
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Label15"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(598, 328)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(194, 14)
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "Label36"
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(598, 344)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.TabIndex = 46
        Me.PictureBox16.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(598, 419)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(194, 14)
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Label16"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(4, 436)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(194, 14)
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.TabIndex = 48
        Me.Label37.Text = "Label37"
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(4, 452)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.TabIndex = 49
        Me.PictureBox17.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(4, 527)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 14)
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Label17"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(202, 436)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(194, 14)
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "Label38"
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(202, 452)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.TabIndex = 52
        Me.PictureBox18.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(202, 527)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(194, 14)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Label18"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(400, 436)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(194, 14)
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Label39"
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(400, 452)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.TabIndex = 55
        Me.PictureBox19.TabStop = False
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(400, 527)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(194, 14)
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "Label19"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(598, 436)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(194, 14)
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "Label40"
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(598, 452)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.TabIndex = 58
        Me.PictureBox20.TabStop = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(598, 527)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(194, 14)
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "Label20"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 546)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 60
        Me.Button1.Text = "Properties"
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(84, 546)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 61
        Me.Button2.Text = "Maximize"
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(164, 546)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 62
        Me.Button3.Text = "Close"
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        '
        'lblInf1
        '
        Me.lblInf1.Location = New System.Drawing.Point(250, 550)
        Me.lblInf1.Name = "lblInf1"
        Me.lblInf1.Size = New System.Drawing.Size(105, 14)
        Me.lblInf1.BackColor = System.Drawing.Color.Transparent
        Me.lblInf1.TabIndex = 63
        '
        'lblInfo2
        '
        Me.lblInfo2.Location = New System.Drawing.Point(360, 550)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(105, 14)
        Me.lblInfo2.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo2.TabIndex = 64
        '
        'lblInfo3
        '
        Me.lblInfo3.Location = New System.Drawing.Point(470, 550)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(105, 14)
        Me.lblInfo3.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo3.TabIndex = 65
        '
        'lblInfo4
        '
        Me.lblInfo4.Location = New System.Drawing.Point(580, 550)
        Me.lblInfo4.Name = "lblInfo4"
        Me.lblInfo4.Size = New System.Drawing.Size(105, 14)
        Me.lblInfo4.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo4.TabIndex = 66
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(690, 550)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(105, 14)
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.TabIndex = 67
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaximizeToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.ToolStripMenuItem1, Me.CloseToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 76)
        '
        'MaximizeToolStripMenuItem
        '
        Me.MaximizeToolStripMenuItem.Name = "MaximizeToolStripMenuItem"
        Me.MaximizeToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.MaximizeToolStripMenuItem.Text = "Maximize"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(136, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'Timer3
        '
        Me.Timer3.Interval = 5000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 574)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.lblInf1)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.lblInfo3)
        Me.Controls.Add(Me.lblInfo4)
        Me.Controls.Add(Me.Label41)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PingGraph MultiMonitor 2007"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
