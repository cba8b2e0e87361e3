<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.numICP3 = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.numICP4 = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.numICP2 = New System.Windows.Forms.NumericUpDown()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.numICP1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.rd_DIS = New System.Windows.Forms.RadioButton()
        Me.rd_EN = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_TOFOffset = New System.Windows.Forms.TextBox()
        Me.txt_InputLines = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_Lines = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_Pixel = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnPulse = New System.Windows.Forms.Button()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.btnInit = New System.Windows.Forms.Button()
        Me.btnDisTOF = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.btnTOF = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_CountReset = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.rd_HDClock = New System.Windows.Forms.RadioButton()
        Me.rd_SDClock = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.rd_675 = New System.Windows.Forms.RadioButton()
        Me.rd_27 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.rd_Disabled2 = New System.Windows.Forms.RadioButton()
        Me.rd_Enabled2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.rd_148A = New System.Windows.Forms.RadioButton()
        Me.rd_148 = New System.Windows.Forms.RadioButton()
        Me.rd_7425A = New System.Windows.Forms.RadioButton()
        Me.rd_7425 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.rd_Disabled = New System.Windows.Forms.RadioButton()
        Me.rd_Enabled = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.btnHSync = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnVSyncB = New System.Windows.Forms.Button()
        Me.btnVSyncA = New System.Windows.Forms.Button()
        Me.btnHSyncA = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_Feedback = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_Divide = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rd_27Clock = New System.Windows.Forms.RadioButton()
        Me.rd_HSync = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_Lock = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_HSync = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.rd_ShortFly = New System.Windows.Forms.RadioButton()
        Me.rd_FreeRun2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rd_RefB = New System.Windows.Forms.RadioButton()
        Me.rd_RefA = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rd_FreeRun1 = New System.Windows.Forms.RadioButton()
        Me.rd_GenLock = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.rd_Init = New System.Windows.Forms.RadioButton()
        Me.rd_Ref_IP = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rd_I2CRef = New System.Windows.Forms.RadioButton()
        Me.rd_Ref_Sel = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.rd_I2C = New System.Windows.Forms.RadioButton()
        Me.rd_Gen = New System.Windows.Forms.RadioButton()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.RegisterNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataInHex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataInBin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.btnWriteAll = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.cmbReg = New System.Windows.Forms.ComboBox()
        Me.CmbReadResults = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnWrite = New System.Windows.Forms.Button()
        Me.txt_Write = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnReadAll = New System.Windows.Forms.Button()
        Me.cmbInputVideo = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmbOutputVideo = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.WriteAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.btnRealAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip()
        Me.BtnTOFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmbTime = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rec_SD = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rec_REF = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rec_GEN = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.aTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip5 = New System.Windows.Forms.MenuStrip()
        Me.BtnWrite3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip5 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numICP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numICP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numICP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numICP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.MenuStrip4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.MenuStrip5.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RichTextBox1)
        Me.TabPage5.Controls.Add(Me.GroupBox17)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(708, 630)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "GUI"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Blue
        Me.RichTextBox1.Location = New System.Drawing.Point(453, 522)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(241, 100)
        Me.RichTextBox1.TabIndex = 43
        Me.RichTextBox1.Text = "PLL 1 = 27 MHz PLL with EXT. VCXO & LPF" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "PLL 2 = 74.25 an" & _
            "d 148.5 MHz integrated PLL" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "PLL 3 = 74.176 and 148.35 MHz integr" & _
            "ated PLL" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "PLL 4 = 67.5 MHz integrated PLL"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label15)
        Me.GroupBox17.Controls.Add(Me.Label67)
        Me.GroupBox17.Controls.Add(Me.numICP3)
        Me.GroupBox17.Controls.Add(Me.Label68)
        Me.GroupBox17.Controls.Add(Me.numICP4)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Controls.Add(Me.Label61)
        Me.GroupBox17.Controls.Add(Me.numICP2)
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.Label64)
        Me.GroupBox17.Controls.Add(Me.Label63)
        Me.GroupBox17.Controls.Add(Me.numICP1)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Green
        Me.GroupBox17.Location = New System.Drawing.Point(10, 532)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(437, 90)
        Me.GroupBox17.TabIndex = 42
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "CHARGE PUMP CURRENT CONTROL"
        Me.ToolTip5.SetToolTip(Me.GroupBox17, "CHARGE PUMP CURRENT PROGRAMS DYNAMICALLY WHEN VALUE CHANGED")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Charge Pump Controls are programmed dynamically"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(327, 38)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(46, 13)
        Me.Label67.TabIndex = 40
        Me.Label67.Text = "06h[3-0]"
        '
        'numICP3
        '
        Me.numICP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numICP3.ForeColor = System.Drawing.Color.Green
        Me.numICP3.Location = New System.Drawing.Point(272, 20)
        Me.numICP3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numICP3.Name = "numICP3"
        Me.numICP3.Size = New System.Drawing.Size(40, 20)
        Me.numICP3.TabIndex = 35
        Me.numICP3.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(327, 21)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(35, 13)
        Me.Label68.TabIndex = 39
        Me.Label68.Text = "PLL 4"
        '
        'numICP4
        '
        Me.numICP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numICP4.ForeColor = System.Drawing.Color.Green
        Me.numICP4.Location = New System.Drawing.Point(383, 19)
        Me.numICP4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numICP4.Name = "numICP4"
        Me.numICP4.Size = New System.Drawing.Size(40, 20)
        Me.numICP4.TabIndex = 38
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(216, 22)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(35, 13)
        Me.Label66.TabIndex = 36
        Me.Label66.Text = "PLL 3"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(216, 38)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(46, 13)
        Me.Label65.TabIndex = 37
        Me.Label65.Text = "14h[3-0]"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(4, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 13)
        Me.Label61.TabIndex = 30
        Me.Label61.Text = "PLL 1"
        '
        'numICP2
        '
        Me.numICP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numICP2.ForeColor = System.Drawing.Color.Green
        Me.numICP2.Location = New System.Drawing.Point(163, 18)
        Me.numICP2.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numICP2.Name = "numICP2"
        Me.numICP2.Size = New System.Drawing.Size(40, 20)
        Me.numICP2.TabIndex = 32
        Me.numICP2.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(4, 35)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(46, 13)
        Me.Label62.TabIndex = 31
        Me.Label62.Text = "13h[4-0]"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(109, 21)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 13)
        Me.Label64.TabIndex = 33
        Me.Label64.Text = "PLL 2"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(109, 36)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(46, 13)
        Me.Label63.TabIndex = 34
        Me.Label63.Text = "14h[7-4]"
        '
        'numICP1
        '
        Me.numICP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numICP1.ForeColor = System.Drawing.Color.Green
        Me.numICP1.Location = New System.Drawing.Point(57, 18)
        Me.numICP1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.numICP1.Name = "numICP1"
        Me.numICP1.Size = New System.Drawing.Size(40, 20)
        Me.numICP1.TabIndex = 29
        Me.numICP1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox27)
        Me.GroupBox12.Controls.Add(Me.Label38)
        Me.GroupBox12.Controls.Add(Me.Label37)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.Label12)
        Me.GroupBox12.Controls.Add(Me.txt_TOFOffset)
        Me.GroupBox12.Controls.Add(Me.txt_InputLines)
        Me.GroupBox12.Controls.Add(Me.Label11)
        Me.GroupBox12.Controls.Add(Me.txt_Lines)
        Me.GroupBox12.Controls.Add(Me.Label10)
        Me.GroupBox12.Controls.Add(Me.txt_Pixel)
        Me.GroupBox12.Controls.Add(Me.Label9)
        Me.GroupBox12.Controls.Add(Me.btnPulse)
        Me.GroupBox12.Controls.Add(Me.GroupBox18)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.txt_CountReset)
        Me.GroupBox12.Controls.Add(Me.GroupBox16)
        Me.GroupBox12.Location = New System.Drawing.Point(242, 265)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(452, 251)
        Me.GroupBox12.TabIndex = 17
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "TOP OF FRAME OUTPUT CONTROL"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label78)
        Me.GroupBox27.Controls.Add(Me.rd_DIS)
        Me.GroupBox27.Controls.Add(Me.rd_EN)
        Me.GroupBox27.Location = New System.Drawing.Point(252, 23)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(191, 50)
        Me.GroupBox27.TabIndex = 42
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "TOF Output Mode"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(128, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(37, 13)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "08h(5)"
        '
        'rd_DIS
        '
        Me.rd_DIS.AutoSize = True
        Me.rd_DIS.Location = New System.Drawing.Point(82, 19)
        Me.rd_DIS.Name = "rd_DIS"
        Me.rd_DIS.Size = New System.Drawing.Size(95, 17)
        Me.rd_DIS.TabIndex = 1
        Me.rd_DIS.Text = "Disabled (Hi-Z)"
        Me.rd_DIS.UseVisualStyleBackColor = True
        '
        'rd_EN
        '
        Me.rd_EN.AutoSize = True
        Me.rd_EN.Checked = True
        Me.rd_EN.Location = New System.Drawing.Point(6, 19)
        Me.rd_EN.Name = "rd_EN"
        Me.rd_EN.Size = New System.Drawing.Size(64, 17)
        Me.rd_EN.TabIndex = 0
        Me.rd_EN.TabStop = True
        Me.rd_EN.Text = "Enabled"
        Me.rd_EN.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(249, 221)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 13)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "11h-12h[3-0]"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(248, 182)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 13)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "0Fh-10h[3-0]"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(249, 143)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 13)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "0Dh-0Eh[3-0]"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(249, 102)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "0Bh-0Ch[4-0]"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(249, 205)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "TOF Offset"
        '
        'txt_TOFOffset
        '
        Me.txt_TOFOffset.Location = New System.Drawing.Point(401, 202)
        Me.txt_TOFOffset.Name = "txt_TOFOffset"
        Me.txt_TOFOffset.Size = New System.Drawing.Size(40, 20)
        Me.txt_TOFOffset.TabIndex = 36
        Me.txt_TOFOffset.Text = "0"
        '
        'txt_InputLines
        '
        Me.txt_InputLines.Location = New System.Drawing.Point(402, 165)
        Me.txt_InputLines.Name = "txt_InputLines"
        Me.txt_InputLines.Size = New System.Drawing.Size(40, 20)
        Me.txt_InputLines.TabIndex = 35
        Me.txt_InputLines.Text = "525"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(249, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Input Format Lines per Frame:"
        '
        'txt_Lines
        '
        Me.txt_Lines.Location = New System.Drawing.Point(403, 125)
        Me.txt_Lines.Name = "txt_Lines"
        Me.txt_Lines.Size = New System.Drawing.Size(40, 20)
        Me.txt_Lines.TabIndex = 33
        Me.txt_Lines.Text = "525"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(249, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Output Format Lines per Frame:"
        '
        'txt_Pixel
        '
        Me.txt_Pixel.Location = New System.Drawing.Point(402, 86)
        Me.txt_Pixel.Name = "txt_Pixel"
        Me.txt_Pixel.Size = New System.Drawing.Size(40, 20)
        Me.txt_Pixel.TabIndex = 31
        Me.txt_Pixel.Text = "1716"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Output Format Pixels per Line:"
        '
        'btnPulse
        '
        Me.btnPulse.Location = New System.Drawing.Point(118, 117)
        Me.btnPulse.Name = "btnPulse"
        Me.btnPulse.Size = New System.Drawing.Size(35, 23)
        Me.btnPulse.TabIndex = 22
        Me.btnPulse.Text = "0"
        Me.btnPulse.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.btnInit)
        Me.GroupBox18.Controls.Add(Me.btnDisTOF)
        Me.GroupBox18.Controls.Add(Me.Label57)
        Me.GroupBox18.Controls.Add(Me.Label56)
        Me.GroupBox18.Controls.Add(Me.Label31)
        Me.GroupBox18.Controls.Add(Me.btnTOF)
        Me.GroupBox18.Controls.Add(Me.Label6)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Green
        Me.GroupBox18.Location = New System.Drawing.Point(10, 18)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(224, 87)
        Me.GroupBox18.TabIndex = 29
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "TOF Reset and Initialization"
        Me.ToolTip5.SetToolTip(Me.GroupBox18, "TOF RESET AND INIT PROGRAM DYNAMICALLY USING WRITE")
        '
        'btnInit
        '
        Me.btnInit.Location = New System.Drawing.Point(107, 52)
        Me.btnInit.Name = "btnInit"
        Me.btnInit.Size = New System.Drawing.Size(35, 22)
        Me.btnInit.TabIndex = 28
        Me.btnInit.Text = "0"
        Me.btnInit.UseVisualStyleBackColor = True
        '
        'btnDisTOF
        '
        Me.btnDisTOF.Location = New System.Drawing.Point(107, 14)
        Me.btnDisTOF.Name = "btnDisTOF"
        Me.btnDisTOF.Size = New System.Drawing.Size(35, 22)
        Me.btnDisTOF.TabIndex = 27
        Me.btnDisTOF.Text = "0"
        Me.btnDisTOF.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.Red
        Me.Label57.Location = New System.Drawing.Point(2, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 13)
        Me.Label57.TabIndex = 26
        Me.Label57.Text = "0Ah[7]"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(2, 19)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(95, 13)
        Me.Label56.TabIndex = 25
        Me.Label56.Text = "Enable TOF Reset"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(2, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "0Ah(5)"
        '
        'btnTOF
        '
        Me.btnTOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTOF.ForeColor = System.Drawing.Color.Green
        Me.btnTOF.Location = New System.Drawing.Point(152, 28)
        Me.btnTOF.Name = "btnTOF"
        Me.btnTOF.Size = New System.Drawing.Size(61, 30)
        Me.btnTOF.TabIndex = 1
        Me.btnTOF.Text = "WRITE"
        Me.btnTOF.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "TOF Init"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(491, 286)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 13)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "VCO4 Range"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(12, 175)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "09h-0Ah[4-0]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "TOF Pulse Polarity"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(12, ERROR_NOACK1)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 13)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "0Ah(6)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "TOF Reset Counter"
        '
        'txt_CountReset
        '
        Me.txt_CountReset.Location = New System.Drawing.Point(118, 155)
        Me.txt_CountReset.Name = "txt_CountReset"
        Me.txt_CountReset.Size = New System.Drawing.Size(40, 20)
        Me.txt_CountReset.TabIndex = 4
        Me.txt_CountReset.Text = "1"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.rd_HDClock)
        Me.GroupBox16.Controls.Add(Me.rd_SDClock)
        Me.GroupBox16.Controls.Add(Me.Label34)
        Me.GroupBox16.Location = New System.Drawing.Point(9, 200)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(190, 43)
        Me.GroupBox16.TabIndex = 5
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "TOF Ref. Clock"
        '
        'rd_HDClock
        '
        Me.rd_HDClock.AutoSize = True
        Me.rd_HDClock.Location = New System.Drawing.Point(88, 19)
        Me.rd_HDClock.Name = "rd_HDClock"
        Me.rd_HDClock.Size = New System.Drawing.Size(71, 17)
        Me.rd_HDClock.TabIndex = 1
        Me.rd_HDClock.Text = "HD Clock"
        Me.rd_HDClock.UseVisualStyleBackColor = True
        '
        'rd_SDClock
        '
        Me.rd_SDClock.AutoSize = True
        Me.rd_SDClock.Checked = True
        Me.rd_SDClock.Location = New System.Drawing.Point(6, 19)
        Me.rd_SDClock.Name = "rd_SDClock"
        Me.rd_SDClock.Size = New System.Drawing.Size(70, 17)
        Me.rd_SDClock.TabIndex = 0
        Me.rd_SDClock.TabStop = True
        Me.rd_SDClock.Text = "SD Clock"
        Me.rd_SDClock.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(94, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 13)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "0Ch(5)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox11)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 265)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(226, 251)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "CLOCK OUTPUT CONTROL"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.rd_675)
        Me.GroupBox11.Controls.Add(Me.rd_27)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(209, 45)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SD Clock Frequency"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(112, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "08h(0)"
        '
        'rd_675
        '
        Me.rd_675.AutoSize = True
        Me.rd_675.Location = New System.Drawing.Point(94, 18)
        Me.rd_675.Name = "rd_675"
        Me.rd_675.Size = New System.Drawing.Size(71, 17)
        Me.rd_675.TabIndex = 1
        Me.rd_675.Text = "67.5 MHz"
        Me.rd_675.UseVisualStyleBackColor = True
        '
        'rd_27
        '
        Me.rd_27.AutoSize = True
        Me.rd_27.Checked = True
        Me.rd_27.Location = New System.Drawing.Point(6, 19)
        Me.rd_27.Name = "rd_27"
        Me.rd_27.Size = New System.Drawing.Size(62, 17)
        Me.rd_27.TabIndex = 0
        Me.rd_27.TabStop = True
        Me.rd_27.Text = "27 MHz"
        Me.rd_27.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.rd_Disabled2)
        Me.GroupBox10.Controls.Add(Me.rd_Enabled2)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 62)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(209, 45)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "SD Clock Output Mode"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(123, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(37, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "08h(1)"
        '
        'rd_Disabled2
        '
        Me.rd_Disabled2.AutoSize = True
        Me.rd_Disabled2.Location = New System.Drawing.Point(94, 18)
        Me.rd_Disabled2.Name = "rd_Disabled2"
        Me.rd_Disabled2.Size = New System.Drawing.Size(95, 17)
        Me.rd_Disabled2.TabIndex = 1
        Me.rd_Disabled2.Text = "Disabled (Hi-Z)"
        Me.rd_Disabled2.UseVisualStyleBackColor = True
        '
        'rd_Enabled2
        '
        Me.rd_Enabled2.AutoSize = True
        Me.rd_Enabled2.Checked = True
        Me.rd_Enabled2.Location = New System.Drawing.Point(6, 19)
        Me.rd_Enabled2.Name = "rd_Enabled2"
        Me.rd_Enabled2.Size = New System.Drawing.Size(64, 17)
        Me.rd_Enabled2.TabIndex = 0
        Me.rd_Enabled2.TabStop = True
        Me.rd_Enabled2.Text = "Enabled"
        Me.rd_Enabled2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.rd_148A)
        Me.GroupBox9.Controls.Add(Me.rd_148)
        Me.GroupBox9.Controls.Add(Me.rd_7425A)
        Me.GroupBox9.Controls.Add(Me.rd_7425)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 110)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(209, 74)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "HD Clock Frequency"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(123, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "08h[3-2]"
        '
        'rd_148A
        '
        Me.rd_148A.AutoSize = True
        Me.rd_148A.Location = New System.Drawing.Point(94, 46)
        Me.rd_148A.Name = "rd_148A"
        Me.rd_148A.Size = New System.Drawing.Size(83, 17)
        Me.rd_148A.TabIndex = 3
        Me.rd_148A.Text = "148.35 MHz"
        Me.rd_148A.UseVisualStyleBackColor = True
        '
        'rd_148
        '
        Me.rd_148.AutoSize = True
        Me.rd_148.Location = New System.Drawing.Point(6, 46)
        Me.rd_148.Name = "rd_148"
        Me.rd_148.Size = New System.Drawing.Size(77, 17)
        Me.rd_148.TabIndex = 2
        Me.rd_148.Text = "148.5 MHz"
        Me.rd_148.UseVisualStyleBackColor = True
        '
        'rd_7425A
        '
        Me.rd_7425A.AutoSize = True
        Me.rd_7425A.Checked = True
        Me.rd_7425A.Location = New System.Drawing.Point(94, 19)
        Me.rd_7425A.Name = "rd_7425A"
        Me.rd_7425A.Size = New System.Drawing.Size(83, 17)
        Me.rd_7425A.TabIndex = 1
        Me.rd_7425A.TabStop = True
        Me.rd_7425A.Text = "74.176 MHz"
        Me.rd_7425A.UseVisualStyleBackColor = True
        '
        'rd_7425
        '
        Me.rd_7425.AutoSize = True
        Me.rd_7425.Location = New System.Drawing.Point(6, 19)
        Me.rd_7425.Name = "rd_7425"
        Me.rd_7425.Size = New System.Drawing.Size(77, 17)
        Me.rd_7425.TabIndex = 0
        Me.rd_7425.Text = "74.25 MHz"
        Me.rd_7425.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.rd_Disabled)
        Me.GroupBox8.Controls.Add(Me.rd_Enabled)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 187)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(209, 50)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "HD Clock Output Mode"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(ERROR_USBIO, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "08h(4)"
        '
        'rd_Disabled
        '
        Me.rd_Disabled.AutoSize = True
        Me.rd_Disabled.Location = New System.Drawing.Point(94, 18)
        Me.rd_Disabled.Name = "rd_Disabled"
        Me.rd_Disabled.Size = New System.Drawing.Size(95, 17)
        Me.rd_Disabled.TabIndex = 1
        Me.rd_Disabled.Text = "Disabled (Hi-Z)"
        Me.rd_Disabled.UseVisualStyleBackColor = True
        '
        'rd_Enabled
        '
        Me.rd_Enabled.AutoSize = True
        Me.rd_Enabled.Checked = True
        Me.rd_Enabled.Location = New System.Drawing.Point(6, 19)
        Me.rd_Enabled.Name = "rd_Enabled"
        Me.rd_Enabled.Size = New System.Drawing.Size(64, 17)
        Me.rd_Enabled.TabIndex = 0
        Me.rd_Enabled.TabStop = True
        Me.rd_Enabled.Text = "Enabled"
        Me.rd_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox23)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.txt_Feedback)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.txt_Divide)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(191, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(503, 161)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "REFERENCE CONTROL"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.btnHSync)
        Me.GroupBox23.Controls.Add(Me.Label47)
        Me.GroupBox23.Controls.Add(Me.Label46)
        Me.GroupBox23.Controls.Add(Me.Label45)
        Me.GroupBox23.Controls.Add(Me.Label44)
        Me.GroupBox23.Controls.Add(Me.btnVSyncB)
        Me.GroupBox23.Controls.Add(Me.btnVSyncA)
        Me.GroupBox23.Controls.Add(Me.btnHSyncA)
        Me.GroupBox23.Controls.Add(Me.Label43)
        Me.GroupBox23.Controls.Add(Me.Label42)
        Me.GroupBox23.Controls.Add(Me.Label41)
        Me.GroupBox23.Controls.Add(Me.Label40)
        Me.GroupBox23.Location = New System.Drawing.Point(237, 19)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(243, 122)
        Me.GroupBox23.TabIndex = 23
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "SYNC POLARITIES"
        '
        'btnHSync
        '
        Me.btnHSync.Location = New System.Drawing.Point(157, 34)
        Me.btnHSync.Name = "btnHSync"
        Me.btnHSync.Size = New System.Drawing.Size(29, 19)
        Me.btnHSync.TabIndex = 22
        Me.btnHSync.Text = "0"
        Me.btnHSync.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(84, 101)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 13)
        Me.Label47.TabIndex = 21
        Me.Label47.Text = "02h(2)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(154, 101)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 13)
        Me.Label46.TabIndex = 20
        Me.Label46.Text = "02h(0)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(154, 53)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(37, 13)
        Me.Label45.TabIndex = 19
        Me.Label45.Text = "02h(1)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(84, 54)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "02h(3)"
        '
        'btnVSyncB
        '
        Me.btnVSyncB.Location = New System.Drawing.Point(157, 79)
        Me.btnVSyncB.Name = "btnVSyncB"
        Me.btnVSyncB.Size = New System.Drawing.Size(29, 19)
        Me.btnVSyncB.TabIndex = 17
        Me.btnVSyncB.Text = "0"
        Me.btnVSyncB.UseVisualStyleBackColor = True
        '
        'btnVSyncA
        '
        Me.btnVSyncA.Location = New System.Drawing.Point(91, 78)
        Me.btnVSyncA.Name = "btnVSyncA"
        Me.btnVSyncA.Size = New System.Drawing.Size(28, 20)
        Me.btnVSyncA.TabIndex = 15
        Me.btnVSyncA.Text = "0"
        Me.btnVSyncA.UseVisualStyleBackColor = True
        '
        'btnHSyncA
        '
        Me.btnHSyncA.Location = New System.Drawing.Point(91, 34)
        Me.btnHSyncA.Name = "btnHSyncA"
        Me.btnHSyncA.Size = New System.Drawing.Size(29, 19)
        Me.btnHSyncA.TabIndex = 14
        Me.btnHSyncA.Text = "0"
        Me.btnHSyncA.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(154, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(43, 13)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Ref. B"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(84, 13)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(43, 13)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "Ref. A"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 78)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "V sync Input"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 37)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(67, 13)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "H sync Input"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(12, 144)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "04h-05h[4-0]"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(12, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "03h[1-0]"
        '
        'txt_Feedback
        '
        Me.txt_Feedback.Location = New System.Drawing.Point(121, 117)
        Me.txt_Feedback.Name = "txt_Feedback"
        Me.txt_Feedback.Size = New System.Drawing.Size(66, 20)
        Me.txt_Feedback.TabIndex = 6
        Me.txt_Feedback.Text = "1716"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Feedback Divide:"
        '
        'txt_Divide
        '
        Me.txt_Divide.Location = New System.Drawing.Point(121, 84)
        Me.txt_Divide.Name = "txt_Divide"
        Me.txt_Divide.Size = New System.Drawing.Size(66, 20)
        Me.txt_Divide.TabIndex = 4
        Me.txt_Divide.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Reference Divide"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.rd_27Clock)
        Me.GroupBox6.Controls.Add(Me.rd_HSync)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(209, 55)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Reference Type (HREF Input)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(155, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "02h(4)"
        '
        'rd_27Clock
        '
        Me.rd_27Clock.AutoSize = True
        Me.rd_27Clock.Location = New System.Drawing.Point(108, 19)
        Me.rd_27Clock.Name = "rd_27Clock"
        Me.rd_27Clock.Size = New System.Drawing.Size(92, 17)
        Me.rd_27Clock.TabIndex = 1
        Me.rd_27Clock.Text = "27 MHz Clock"
        Me.rd_27Clock.UseVisualStyleBackColor = True
        '
        'rd_HSync
        '
        Me.rd_HSync.AutoSize = True
        Me.rd_HSync.Checked = True
        Me.rd_HSync.Location = New System.Drawing.Point(6, 19)
        Me.rd_HSync.Name = "rd_HSync"
        Me.rd_HSync.Size = New System.Drawing.Size(90, 17)
        Me.rd_HSync.TabIndex = 0
        Me.rd_HSync.TabStop = True
        Me.rd_HSync.Text = "H sync Signal"
        Me.rd_HSync.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txt_Lock)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txt_HSync)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(175, 248)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GENLOCK CONTROL"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(20, 225)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "01h[7-3]"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(20, 179)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 13)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "00h[2-0]"
        '
        'txt_Lock
        '
        Me.txt_Lock.Location = New System.Drawing.Point(88, 198)
        Me.txt_Lock.Name = "txt_Lock"
        Me.txt_Lock.Size = New System.Drawing.Size(48, 20)
        Me.txt_Lock.TabIndex = 13
        Me.txt_Lock.Text = "16"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Lock Control:"
        '
        'txt_HSync
        '
        Me.txt_HSync.Location = New System.Drawing.Point(88, 163)
        Me.txt_HSync.Name = "txt_HSync"
        Me.txt_HSync.Size = New System.Drawing.Size(48, 20)
        Me.txt_HSync.TabIndex = 11
        Me.txt_HSync.Text = "3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "H sync Error:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.rd_ShortFly)
        Me.GroupBox3.Controls.Add(Me.rd_FreeRun2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 111)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 39)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Loss of Ref Operation"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(121, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "00h(3)"
        '
        'rd_ShortFly
        '
        Me.rd_ShortFly.AutoSize = True
        Me.rd_ShortFly.Location = New System.Drawing.Point(82, 15)
        Me.rd_ShortFly.Name = "rd_ShortFly"
        Me.rd_ShortFly.Size = New System.Drawing.Size(68, 17)
        Me.rd_ShortFly.TabIndex = 8
        Me.rd_ShortFly.Text = "Holdover"
        Me.rd_ShortFly.UseVisualStyleBackColor = True
        '
        'rd_FreeRun2
        '
        Me.rd_FreeRun2.AutoSize = True
        Me.rd_FreeRun2.Checked = True
        Me.rd_FreeRun2.Location = New System.Drawing.Point(11, 15)
        Me.rd_FreeRun2.Name = "rd_FreeRun2"
        Me.rd_FreeRun2.Size = New System.Drawing.Size(69, 17)
        Me.rd_FreeRun2.TabIndex = 7
        Me.rd_FreeRun2.TabStop = True
        Me.rd_FreeRun2.Text = "Free Run"
        Me.rd_FreeRun2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.rd_RefB)
        Me.GroupBox2.Controls.Add(Me.rd_RefA)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reference Select"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(97, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "00h(4)"
        '
        'rd_RefB
        '
        Me.rd_RefB.AutoSize = True
        Me.rd_RefB.Location = New System.Drawing.Point(82, 15)
        Me.rd_RefB.Name = "rd_RefB"
        Me.rd_RefB.Size = New System.Drawing.Size(55, 17)
        Me.rd_RefB.TabIndex = 5
        Me.rd_RefB.Text = "Ref. B"
        Me.rd_RefB.UseVisualStyleBackColor = True
        '
        'rd_RefA
        '
        Me.rd_RefA.AutoSize = True
        Me.rd_RefA.Checked = True
        Me.rd_RefA.Location = New System.Drawing.Point(11, 15)
        Me.rd_RefA.Name = "rd_RefA"
        Me.rd_RefA.Size = New System.Drawing.Size(55, 17)
        Me.rd_RefA.TabIndex = 4
        Me.rd_RefA.TabStop = True
        Me.rd_RefA.Text = "Ref. A"
        Me.rd_RefA.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.rd_FreeRun1)
        Me.GroupBox1.Controls.Add(Me.rd_GenLock)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 39)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Genlock Mode"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(83, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "00h(6)"
        '
        'rd_FreeRun1
        '
        Me.rd_FreeRun1.AutoSize = True
        Me.rd_FreeRun1.Checked = True
        Me.rd_FreeRun1.Location = New System.Drawing.Point(82, 19)
        Me.rd_FreeRun1.Name = "rd_FreeRun1"
        Me.rd_FreeRun1.Size = New System.Drawing.Size(69, 17)
        Me.rd_FreeRun1.TabIndex = 2
        Me.rd_FreeRun1.TabStop = True
        Me.rd_FreeRun1.Text = "Free Run"
        Me.rd_FreeRun1.UseVisualStyleBackColor = True
        '
        'rd_GenLock
        '
        Me.rd_GenLock.AutoSize = True
        Me.rd_GenLock.Location = New System.Drawing.Point(11, 19)
        Me.rd_GenLock.Name = "rd_GenLock"
        Me.rd_GenLock.Size = New System.Drawing.Size(65, 17)
        Me.rd_GenLock.TabIndex = 1
        Me.rd_GenLock.Text = "Genlock"
        Me.rd_GenLock.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox26)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Location = New System.Drawing.Point(191, 176)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(503, 83)
        Me.GroupBox13.TabIndex = 18
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "HOST CONTROL OPTIONS"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label77)
        Me.GroupBox26.Controls.Add(Me.rd_Init)
        Me.GroupBox26.Controls.Add(Me.rd_Ref_IP)
        Me.GroupBox26.Location = New System.Drawing.Point(326, 19)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(160, 50)
        Me.GroupBox26.TabIndex = 5
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Pin 6 Func Control"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Red
        Me.Label77.Location = New System.Drawing.Point(111, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(37, 13)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "02h(5)"
        '
        'rd_Init
        '
        Me.rd_Init.AutoSize = True
        Me.rd_Init.Location = New System.Drawing.Point(88, 19)
        Me.rd_Init.Name = "rd_Init"
        Me.rd_Init.Size = New System.Drawing.Size(63, 17)
        Me.rd_Init.TabIndex = 1
        Me.rd_Init.Text = "TOF Init"
        Me.rd_Init.UseVisualStyleBackColor = True
        '
        'rd_Ref_IP
        '
        Me.rd_Ref_IP.AutoSize = True
        Me.rd_Ref_IP.Checked = True
        Me.rd_Ref_IP.Location = New System.Drawing.Point(6, 19)
        Me.rd_Ref_IP.Name = "rd_Ref_IP"
        Me.rd_Ref_IP.Size = New System.Drawing.Size(76, 17)
        Me.rd_Ref_IP.TabIndex = 0
        Me.rd_Ref_IP.TabStop = True
        Me.rd_Ref_IP.Text = "Ref. Sel IP"
        Me.rd_Ref_IP.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label23)
        Me.GroupBox15.Controls.Add(Me.rd_I2CRef)
        Me.GroupBox15.Controls.Add(Me.rd_Ref_Sel)
        Me.GroupBox15.Location = New System.Drawing.Point(169, 19)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(151, 50)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Ref. Select Control"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(107, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "00h(5)"
        '
        'rd_I2CRef
        '
        Me.rd_I2CRef.AutoSize = True
        Me.rd_I2CRef.Checked = True
        Me.rd_I2CRef.Location = New System.Drawing.Point(61, 19)
        Me.rd_I2CRef.Name = "rd_I2CRef"
        Me.rd_I2CRef.Size = New System.Drawing.Size(86, 17)
        Me.rd_I2CRef.TabIndex = 1
        Me.rd_I2CRef.TabStop = True
        Me.rd_I2CRef.Text = "I2C Interface"
        Me.rd_I2CRef.UseVisualStyleBackColor = True
        '
        'rd_Ref_Sel
        '
        Me.rd_Ref_Sel.AutoSize = True
        Me.rd_Ref_Sel.Location = New System.Drawing.Point(6, 19)
        Me.rd_Ref_Sel.Name = "rd_Ref_Sel"
        Me.rd_Ref_Sel.Size = New System.Drawing.Size(49, 17)
        Me.rd_Ref_Sel.TabIndex = 0
        Me.rd_Ref_Sel.Text = "Pin 6"
        Me.rd_Ref_Sel.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Controls.Add(Me.rd_I2C)
        Me.GroupBox14.Controls.Add(Me.rd_Gen)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(156, 50)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Genlock Mode Control "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(119, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "00h(7)"
        '
        'rd_I2C
        '
        Me.rd_I2C.AutoSize = True
        Me.rd_I2C.Checked = True
        Me.rd_I2C.Location = New System.Drawing.Point(70, 19)
        Me.rd_I2C.Name = "rd_I2C"
        Me.rd_I2C.Size = New System.Drawing.Size(86, 17)
        Me.rd_I2C.TabIndex = 1
        Me.rd_I2C.TabStop = True
        Me.rd_I2C.Text = "I2C Interface"
        Me.rd_I2C.UseVisualStyleBackColor = True
        '
        'rd_Gen
        '
        Me.rd_Gen.AutoSize = True
        Me.rd_Gen.Location = New System.Drawing.Point(6, 19)
        Me.rd_Gen.Name = "rd_Gen"
        Me.rd_Gen.Size = New System.Drawing.Size(55, 17)
        Me.rd_Gen.TabIndex = 0
        Me.rd_Gen.Text = "Pin 14"
        Me.rd_Gen.UseVisualStyleBackColor = True
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RegisterNum, Me.DataInHex, Me.DataInBin})
        Me.DataGrid.Location = New System.Drawing.Point(5, 54)
        Me.DataGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGrid.RowHeadersVisible = False
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGrid.RowTemplate.Height = 24
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGrid.Size = New System.Drawing.Size(615, 570)
        Me.DataGrid.TabIndex = 59
        '
        'RegisterNum
        '
        Me.RegisterNum.HeaderText = "Register"
        Me.RegisterNum.Name = "RegisterNum"
        Me.RegisterNum.ReadOnly = True
        Me.RegisterNum.Width = 200
        '
        'DataInHex
        '
        Me.DataInHex.HeaderText = "Memory Contents (Hex)"
        Me.DataInHex.Name = "DataInHex"
        Me.DataInHex.ReadOnly = True
        Me.DataInHex.Width = 250
        '
        'DataInBin
        '
        Me.DataInBin.HeaderText = "Memory Contents (Bin)"
        Me.DataInBin.Name = "DataInBin"
        Me.DataInBin.ReadOnly = True
        Me.DataInBin.Width = 250
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(266, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(716, 656)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.DataGrid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(708, 630)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Data Grid"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(6, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(363, 16)
        Me.Label74.TabIndex = 60
        Me.Label74.Text = "Click READ ALL to update data grid from the device"
        '
        'btnWriteAll
        '
        Me.btnWriteAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnWriteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteAll.ForeColor = System.Drawing.Color.Green
        Me.btnWriteAll.Location = New System.Drawing.Point(8, 19)
        Me.btnWriteAll.Name = "btnWriteAll"
        Me.btnWriteAll.Size = New System.Drawing.Size(101, 23)
        Me.btnWriteAll.TabIndex = 19
        Me.btnWriteAll.Text = "WRITE ALL"
        Me.btnWriteAll.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRead.ForeColor = System.Drawing.Color.Green
        Me.btnRead.Location = New System.Drawing.Point(107, 119)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(89, 23)
        Me.btnRead.TabIndex = 21
        Me.btnRead.Text = "READ "
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'cmbReg
        '
        Me.cmbReg.FormattingEnabled = True
        Me.cmbReg.Items.AddRange(New Object() {"00h", "01h", "02h", "03h", "04h", "05h", "06h", "07h", "08h", "09h", "0Ah", "0Bh", "0Ch", "0Dh", "0Eh", "0Fh", "10h", "11h", "12h", "13h", "14h", "15h", "16h", "17h", "18h", "19h", "1Ah", "1Bh", "1Ch", "1Dh", "1Eh", "1Fh"})
        Me.cmbReg.Location = New System.Drawing.Point(12, 31)
        Me.cmbReg.Name = "cmbReg"
        Me.cmbReg.Size = New System.Drawing.Size(89, 21)
        Me.cmbReg.TabIndex = 22
        Me.cmbReg.Text = "00h"
        '
        'CmbReadResults
        '
        Me.CmbReadResults.ForeColor = System.Drawing.Color.Blue
        Me.CmbReadResults.FormattingEnabled = True
        Me.CmbReadResults.Location = New System.Drawing.Point(107, 73)
        Me.CmbReadResults.Name = "CmbReadResults"
        Me.CmbReadResults.Size = New System.Drawing.Size(89, 21)
        Me.CmbReadResults.TabIndex = 23
        Me.CmbReadResults.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Register"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(104, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Read Data"
        '
        'btnWrite
        '
        Me.btnWrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWrite.ForeColor = System.Drawing.Color.Green
        Me.btnWrite.Location = New System.Drawing.Point(12, 119)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(89, 23)
        Me.btnWrite.TabIndex = 26
        Me.btnWrite.Text = "WRITE "
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'txt_Write
        '
        Me.txt_Write.Location = New System.Drawing.Point(12, 74)
        Me.txt_Write.Name = "txt_Write"
        Me.txt_Write.Size = New System.Drawing.Size(89, 20)
        Me.txt_Write.TabIndex = 29
        Me.txt_Write.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Write Data"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(73, 527)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 27)
        Me.btnExit.TabIndex = 50
        Me.btnExit.Text = "EXIT"
        '
        'btnReadAll
        '
        Me.btnReadAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadAll.ForeColor = System.Drawing.Color.Green
        Me.btnReadAll.Location = New System.Drawing.Point(121, 19)
        Me.btnReadAll.Name = "btnReadAll"
        Me.btnReadAll.Size = New System.Drawing.Size(104, 23)
        Me.btnReadAll.TabIndex = 51
        Me.btnReadAll.Text = "READ ALL"
        Me.btnReadAll.UseVisualStyleBackColor = True
        '
        'cmbInputVideo
        '
        Me.cmbInputVideo.FormattingEnabled = True
        Me.cmbInputVideo.Items.AddRange(New Object() {"NTSC/525I", "PAL/625I", "525P", "625P", "1280x720/60/P", "1280x720/59.94/P", "1280x720/50/P", "1280x720/30/P", "1280x720/29.97/P", "1280x720/25/P", "1280x720/24/P", "1280x720/23.98/P", "1920x1080/60/I", "1920x1080/59.94/I", "1920x1080/50/I", "1920x1080/60/P", "1920x1080/59.94/P", "1920x1080/50/P", "1920x1080/30/P", "1920x1080/29.97/P", "1920x1080/25/P", "1920x1080/24/P", "1920x1080/23.98/P", "27MHz clock", "48kHz audio clock"})
        Me.cmbInputVideo.Location = New System.Drawing.Point(12, 36)
        Me.cmbInputVideo.Name = "cmbInputVideo"
        Me.cmbInputVideo.Size = New System.Drawing.Size(129, 21)
        Me.cmbInputVideo.TabIndex = 52
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(9, 20)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(92, 13)
        Me.Label53.TabIndex = 53
        Me.Label53.Text = "Reference Format"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 69)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(74, 13)
        Me.Label54.TabIndex = 54
        Me.Label54.Text = "Output Format"
        '
        'cmbOutputVideo
        '
        Me.cmbOutputVideo.FormattingEnabled = True
        Me.cmbOutputVideo.Items.AddRange(New Object() {"NTSC/525I", "PAL/625I", "525P", "625P", "1280x720/60/P", "1280x720/59.94/P", "1280x720/50/P", "1280x720/30/P", "1280x720/29.97/P", "1280x720/25/P", "1280x720/24/P", "1280x720/23.98/P", "1920x1080/60/I", "1920x1080/59.94/I", "1920x1080/50/I", "1920x1080/60/P", "1920x1080/59.94/P", "1920x1080/50/P", "1920x1080/30/P", "1920x1080/29.97/P", "1920x1080/25/P", "1920x1080/24/P", "1920x1080/23.98/P"})
        Me.cmbOutputVideo.Location = New System.Drawing.Point(12, 85)
        Me.cmbOutputVideo.Name = "cmbOutputVideo"
        Me.cmbOutputVideo.Size = New System.Drawing.Size(129, 21)
        Me.cmbOutputVideo.TabIndex = 55
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WriteAllToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1078, 24)
        Me.MenuStrip1.TabIndex = 56
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'WriteAllToolStripMenuItem1
        '
        Me.WriteAllToolStripMenuItem1.Name = "WriteAllToolStripMenuItem1"
        Me.WriteAllToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WriteAllToolStripMenuItem1.Size = New System.Drawing.Size(72, 20)
        Me.WriteAllToolStripMenuItem1.Text = "btnWriteAll"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnRealAllToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1078, 24)
        Me.MenuStrip2.TabIndex = 57
        Me.MenuStrip2.Text = "MenuStrip2"
        Me.MenuStrip2.Visible = False
        '
        'btnRealAllToolStripMenuItem
        '
        Me.btnRealAllToolStripMenuItem.Name = "btnRealAllToolStripMenuItem"
        Me.btnRealAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.btnRealAllToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.btnRealAllToolStripMenuItem.Text = "btnRealAll"
        Me.btnRealAllToolStripMenuItem.Visible = False
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton})
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(999, 27)
        Me.MenuStrip3.TabIndex = 58
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(54, 20)
        Me.OpenToolStripButton.Tag = ""
        Me.OpenToolStripButton.Text = "&LOAD"
        Me.OpenToolStripButton.ToolTipText = "OPEN GUI SETUP FILE"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(52, 20)
        Me.SaveToolStripButton.Tag = ""
        Me.SaveToolStripButton.Text = "&SAVE"
        Me.SaveToolStripButton.ToolTipText = "SAVE GUI SETUP FILE"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 699)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(999, 22)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label1)
        Me.GroupBox19.Controls.Add(Me.cmbOutputVideo)
        Me.GroupBox19.Controls.Add(Me.Label54)
        Me.GroupBox19.Controls.Add(Me.Label53)
        Me.GroupBox19.Controls.Add(Me.cmbInputVideo)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(217, 151)
        Me.GroupBox19.TabIndex = 59
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "AUTOFILL PANEL"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(206, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "PRESS WRITE ALL TO PROGRAM"
        '
        'MenuStrip4
        '
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnTOFToolStripMenuItem})
        Me.MenuStrip4.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Size = New System.Drawing.Size(1078, 24)
        Me.MenuStrip4.TabIndex = 60
        Me.MenuStrip4.Text = "MenuStrip4"
        Me.MenuStrip4.Visible = False
        '
        'BtnTOFToolStripMenuItem
        '
        Me.BtnTOFToolStripMenuItem.Name = "BtnTOFToolStripMenuItem"
        Me.BtnTOFToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.BtnTOFToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.BtnTOFToolStripMenuItem.Text = "btnTOF"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label75)
        Me.GroupBox20.Controls.Add(Me.Label76)
        Me.GroupBox20.Controls.Add(Me.Label70)
        Me.GroupBox20.Controls.Add(Me.Label69)
        Me.GroupBox20.Controls.Add(Me.cmbTime)
        Me.GroupBox20.Controls.Add(Me.Label60)
        Me.GroupBox20.Controls.Add(Me.chkAutoUpdate)
        Me.GroupBox20.Controls.Add(Me.Label59)
        Me.GroupBox20.Controls.Add(Me.Label58)
        Me.GroupBox20.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 209)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(217, 148)
        Me.GroupBox20.TabIndex = 61
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "DEVICE STATUS"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(131, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(37, 13)
        Me.Label75.TabIndex = 9
        Me.Label75.Text = "01h[1]"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(41, 46)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(90, 13)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "SD PLL LOCKED"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(131, 21)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(37, 13)
        Me.Label70.TabIndex = 7
        Me.Label70.Text = "01h[2]"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(131, 70)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(37, 13)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "01h[0]"
        '
        'cmbTime
        '
        Me.cmbTime.FormattingEnabled = True
        Me.cmbTime.Items.AddRange(New Object() {"5s", "10s", "15s", "20s", "25s", "30s"})
        Me.cmbTime.Location = New System.Drawing.Point(49, 120)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.Size = New System.Drawing.Size(74, 21)
        Me.cmbTime.TabIndex = 5
        Me.cmbTime.Text = "15s"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(10, 123)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(33, 13)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "every"
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.AutoSize = True
        Me.chkAutoUpdate.Location = New System.Drawing.Point(13, 100)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(156, 17)
        Me.chkAutoUpdate.TabIndex = 3
        Me.chkAutoUpdate.Text = "Auto Update Device Status"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(41, 70)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 13)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "REFERENCE"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(41, 21)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(91, 13)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "HD PLL LOCKED"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rec_SD, Me.rec_REF, Me.rec_GEN})
        Me.ShapeContainer1.Size = New System.Drawing.Size(211, 129)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'rec_SD
        '
        Me.rec_SD.BorderColor = System.Drawing.Color.Red
        Me.rec_SD.FillColor = System.Drawing.Color.Red
        Me.rec_SD.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.rec_SD.Location = New System.Drawing.Point(10, 28)
        Me.rec_SD.Name = "RectangleShape1"
        Me.rec_SD.Size = New System.Drawing.Size(18, 15)
        '
        'rec_REF
        '
        Me.rec_REF.BackColor = System.Drawing.Color.Red
        Me.rec_REF.BorderColor = System.Drawing.Color.Red
        Me.rec_REF.FillColor = System.Drawing.Color.Red
        Me.rec_REF.FillGradientColor = System.Drawing.Color.Red
        Me.rec_REF.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.rec_REF.Location = New System.Drawing.Point(10, 52)
        Me.rec_REF.Name = "RectangleShape2"
        Me.rec_REF.Size = New System.Drawing.Size(18, 15)
        '
        'rec_GEN
        '
        Me.rec_GEN.BorderColor = System.Drawing.Color.Red
        Me.rec_GEN.FillColor = System.Drawing.Color.Red
        Me.rec_GEN.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.rec_GEN.Location = New System.Drawing.Point(10, 5)
        Me.rec_GEN.Name = "RectangleShape1"
        Me.rec_GEN.Size = New System.Drawing.Size(18, 15)
        '
        'aTimer
        '
        Me.aTimer.Enabled = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label16)
        Me.GroupBox21.Controls.Add(Me.txt_Write)
        Me.GroupBox21.Controls.Add(Me.Label14)
        Me.GroupBox21.Controls.Add(Me.Label13)
        Me.GroupBox21.Controls.Add(Me.CmbReadResults)
        Me.GroupBox21.Controls.Add(Me.cmbReg)
        Me.GroupBox21.Controls.Add(Me.btnRead)
        Me.GroupBox21.Controls.Add(Me.btnWrite)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 363)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(217, 158)
        Me.GroupBox21.TabIndex = 62
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "ADDRESS READ/WRITE"
        '
        'ToolTip1
        '
        Me.ToolTip1.Tag = "CTRL+W"
        '
        'ToolTip2
        '
        Me.ToolTip2.Tag = "CTRL+R"
        '
        'ToolTip3
        '
        Me.ToolTip3.Tag = "CTRL+T"
        '
        'MenuStrip5
        '
        Me.MenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnWrite3ToolStripMenuItem})
        Me.MenuStrip5.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip5.Name = "MenuStrip5"
        Me.MenuStrip5.Size = New System.Drawing.Size(1078, 24)
        Me.MenuStrip5.TabIndex = 63
        Me.MenuStrip5.Text = "MenuStrip5"
        Me.MenuStrip5.Visible = False
        '
        'BtnWrite3ToolStripMenuItem
        '
        Me.BtnWrite3ToolStripMenuItem.Name = "BtnWrite3ToolStripMenuItem"
        Me.BtnWrite3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.BtnWrite3ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.BtnWrite3ToolStripMenuItem.Text = "btnWrite3"
        '
        'ToolTip4
        '
        Me.ToolTip4.Tag = "CTRL+V"
        '
        'ToolTip5
        '
        Me.ToolTip5.Tag = "PROGRAM DYNAMICALLY USING WRITE"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.GroupBox21)
        Me.GroupBox25.Controls.Add(Me.GroupBox20)
        Me.GroupBox25.Controls.Add(Me.GroupBox19)
        Me.GroupBox25.Controls.Add(Me.btnReadAll)
        Me.GroupBox25.Controls.Add(Me.btnExit)
        Me.GroupBox25.Controls.Add(Me.btnWriteAll)
        Me.GroupBox25.Location = New System.Drawing.Point(19, 37)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(241, 653)
        Me.GroupBox25.TabIndex = 69
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "TASK PANE"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 721)
        Me.Controls.Add(Me.GroupBox25)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip4)
        Me.Controls.Add(Me.MenuStrip5)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = " LMH1982 Application v2.0"
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numICP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numICP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numICP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numICP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.MenuStrip5.ResumeLayout(False)
        Me.MenuStrip5.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents rd_DIS As System.Windows.Forms.RadioButton
    Friend WithEvents rd_EN As System.Windows.Forms.RadioButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents rd_Init As System.Windows.Forms.RadioButton
    Friend WithEvents rd_Ref_IP As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rd_I2CRef As System.Windows.Forms.RadioButton
    Friend WithEvents rd_Ref_Sel As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RegisterNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataInHex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataInBin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents WriteAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents btnRealAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip4 As System.Windows.Forms.MenuStrip
    Friend WithEvents BtnTOFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip5 As System.Windows.Forms.MenuStrip
    Friend WithEvents BtnWrite3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip5 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
End Class
