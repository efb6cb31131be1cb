<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.TC = New System.Windows.Forms.TabControl()
        Me.TP1 = New System.Windows.Forms.TabPage()
        Me.Butstop = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Psplit = New System.Windows.Forms.Panel()
        Me.Lbsize = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RBbyte = New System.Windows.Forms.RadioButton()
        Me.RBkb = New System.Windows.Forms.RadioButton()
        Me.RBmb = New System.Windows.Forms.RadioButton()
        Me.NUDsize = New System.Windows.Forms.NumericUpDown()
        Me.RBsize = New System.Windows.Forms.RadioButton()
        Me.Lb2 = New System.Windows.Forms.Label()
        Me.NUDcount = New System.Windows.Forms.NumericUpDown()
        Me.CBbat = New System.Windows.Forms.CheckBox()
        Me.RBcount = New System.Windows.Forms.RadioButton()
        Me.Lbdestdir = New System.Windows.Forms.Label()
        Me.Butsldir = New System.Windows.Forms.Button()
        Me.TBdirsplit = New System.Windows.Forms.TextBox()
        Me.Pcopy = New System.Windows.Forms.Panel()
        Me.Lbcopysize = New System.Windows.Forms.Label()
        Me.NUDcopysize = New System.Windows.Forms.NumericUpDown()
        Me.RBcopysize = New System.Windows.Forms.RadioButton()
        Me.RBcopypos = New System.Windows.Forms.RadioButton()
        Me.Lb1 = New System.Windows.Forms.Label()
        Me.Lbcopyto = New System.Windows.Forms.Label()
        Me.Butcopyto = New System.Windows.Forms.Button()
        Me.TBcopyto = New System.Windows.Forms.TextBox()
        Me.NUDcopyend = New System.Windows.Forms.NumericUpDown()
        Me.NUDcopystart = New System.Windows.Forms.NumericUpDown()
        Me.Lbcopy = New System.Windows.Forms.Label()
        Me.RBcopy = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Butstart = New System.Windows.Forms.Button()
        Me.TBsize = New System.Windows.Forms.TextBox()
        Me.RBsplit = New System.Windows.Forms.RadioButton()
        Me.Butslfile = New System.Windows.Forms.Button()
        Me.TBfile = New System.Windows.Forms.TextBox()
        Me.Lbsplit = New System.Windows.Forms.Label()
        Me.TP2 = New System.Windows.Forms.TabPage()
        Me.Lbsaveto = New System.Windows.Forms.Label()
        Me.Butjoinsl = New System.Windows.Forms.Button()
        Me.TBjoinsaveto = New System.Windows.Forms.TextBox()
        Me.TS = New System.Windows.Forms.ToolStrip()
        Me.Butjoinstart = New System.Windows.Forms.ToolStripButton()
        Me.Butjoinstop = New System.Windows.Forms.ToolStripButton()
        Me.Butadd = New System.Windows.Forms.ToolStripButton()
        Me.Butdel = New System.Windows.Forms.ToolStripButton()
        Me.Butup = New System.Windows.Forms.ToolStripButton()
        Me.Butdown = New System.Windows.Forms.ToolStripButton()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RBjoin2 = New System.Windows.Forms.RadioButton()
        Me.RBjoin1 = New System.Windows.Forms.RadioButton()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.TC.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Psplit.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NUDsize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pcopy.SuspendLayout()
        CType(Me.NUDcopysize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcopyend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcopystart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP2.SuspendLayout()
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC
        '
        Me.TC.Controls.Add(Me.TP1)
        Me.TC.Controls.Add(Me.TP2)
        Me.TC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC.Location = New System.Drawing.Point(0, 0)
        Me.TC.Name = "TC"
        Me.TC.SelectedIndex = 0
        Me.TC.Size = New System.Drawing.Size(544, 323)
        Me.TC.TabIndex = 0
        '
        'TP1
        '
        Me.TP1.BackColor = System.Drawing.Color.AliceBlue
        Me.TP1.Controls.Add(Me.Butstop)
        Me.TP1.Controls.Add(Me.GroupBox1)
        Me.TP1.Controls.Add(Me.RBcopy)
        Me.TP1.Controls.Add(Me.Label1)
        Me.TP1.Controls.Add(Me.Butstart)
        Me.TP1.Controls.Add(Me.TBsize)
        Me.TP1.Controls.Add(Me.RBsplit)
        Me.TP1.Controls.Add(Me.Butslfile)
        Me.TP1.Controls.Add(Me.TBfile)
        Me.TP1.Controls.Add(Me.Lbsplit)
        Me.TP1.Location = New System.Drawing.Point(4, 22)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1.Size = New System.Drawing.Size(536, 297)
        Me.TP1.TabIndex = 0
        Me.TP1.Text = "Chia nhỏ tập tin"
        '
        'Butstop
        '
        Me.Butstop.Enabled = False
        Me.Butstop.Location = New System.Drawing.Point(271, 268)
        Me.Butstop.Name = "Butstop"
        Me.Butstop.Size = New System.Drawing.Size(75, 23)
        Me.Butstop.TabIndex = 18
        Me.Butstop.Text = "Dừng lại"
        Me.Butstop.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Psplit)
        Me.GroupBox1.Controls.Add(Me.Pcopy)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(522, 166)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Psplit
        '
        Me.Psplit.AutoSize = True
        Me.Psplit.Controls.Add(Me.Lbsize)
        Me.Psplit.Controls.Add(Me.Panel2)
        Me.Psplit.Controls.Add(Me.NUDsize)
        Me.Psplit.Controls.Add(Me.RBsize)
        Me.Psplit.Controls.Add(Me.Lb2)
        Me.Psplit.Controls.Add(Me.NUDcount)
        Me.Psplit.Controls.Add(Me.CBbat)
        Me.Psplit.Controls.Add(Me.RBcount)
        Me.Psplit.Controls.Add(Me.Lbdestdir)
        Me.Psplit.Controls.Add(Me.Butsldir)
        Me.Psplit.Controls.Add(Me.TBdirsplit)
        Me.Psplit.Enabled = False
        Me.Psplit.Location = New System.Drawing.Point(6, 9)
        Me.Psplit.Name = "Psplit"
        Me.Psplit.Size = New System.Drawing.Size(510, 154)
        Me.Psplit.TabIndex = 17
        '
        'Lbsize
        '
        Me.Lbsize.AutoSize = True
        Me.Lbsize.Location = New System.Drawing.Point(24, 29)
        Me.Lbsize.Name = "Lbsize"
        Me.Lbsize.Size = New System.Drawing.Size(109, 13)
        Me.Lbsize.TabIndex = 23
        Me.Lbsize.Text = "0 Byte = 0 KB = 0 MB"
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.RBbyte)
        Me.Panel2.Controls.Add(Me.RBkb)
        Me.Panel2.Controls.Add(Me.RBmb)
        Me.Panel2.Location = New System.Drawing.Point(329, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 21)
        Me.Panel2.TabIndex = 22
        '
        'RBbyte
        '
        Me.RBbyte.AutoSize = True
        Me.RBbyte.Checked = True
        Me.RBbyte.Location = New System.Drawing.Point(1, 1)
        Me.RBbyte.Name = "RBbyte"
        Me.RBbyte.Size = New System.Drawing.Size(46, 17)
        Me.RBbyte.TabIndex = 21
        Me.RBbyte.TabStop = True
        Me.RBbyte.Text = "Byte"
        Me.RBbyte.UseVisualStyleBackColor = True
        '
        'RBkb
        '
        Me.RBkb.AutoSize = True
        Me.RBkb.Location = New System.Drawing.Point(53, 1)
        Me.RBkb.Name = "RBkb"
        Me.RBkb.Size = New System.Drawing.Size(39, 17)
        Me.RBkb.TabIndex = 19
        Me.RBkb.Text = "KB"
        Me.RBkb.UseVisualStyleBackColor = True
        '
        'RBmb
        '
        Me.RBmb.AutoSize = True
        Me.RBmb.Location = New System.Drawing.Point(98, 1)
        Me.RBmb.Name = "RBmb"
        Me.RBmb.Size = New System.Drawing.Size(41, 17)
        Me.RBmb.TabIndex = 20
        Me.RBmb.Text = "MB"
        Me.RBmb.UseVisualStyleBackColor = True
        '
        'NUDsize
        '
        Me.NUDsize.BackColor = System.Drawing.Color.White
        Me.NUDsize.Location = New System.Drawing.Point(203, 5)
        Me.NUDsize.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDsize.Name = "NUDsize"
        Me.NUDsize.Size = New System.Drawing.Size(120, 20)
        Me.NUDsize.TabIndex = 5
        Me.NUDsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RBsize
        '
        Me.RBsize.AutoSize = True
        Me.RBsize.Checked = True
        Me.RBsize.Location = New System.Drawing.Point(3, 5)
        Me.RBsize.Name = "RBsize"
        Me.RBsize.Size = New System.Drawing.Size(173, 17)
        Me.RBsize.TabIndex = 18
        Me.RBsize.TabStop = True
        Me.RBsize.Text = "Tính theo kích thước mỗi phần"
        Me.RBsize.UseVisualStyleBackColor = True
        '
        'Lb2
        '
        Me.Lb2.AutoSize = True
        Me.Lb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb2.Location = New System.Drawing.Point(7, 135)
        Me.Lb2.Name = "Lb2"
        Me.Lb2.Size = New System.Drawing.Size(209, 13)
        Me.Lb2.TabIndex = 14
        Me.Lb2.Text = "Bạn đừng đổi tên những tập tin này"
        '
        'NUDcount
        '
        Me.NUDcount.BackColor = System.Drawing.Color.White
        Me.NUDcount.Enabled = False
        Me.NUDcount.Location = New System.Drawing.Point(203, 47)
        Me.NUDcount.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDcount.Name = "NUDcount"
        Me.NUDcount.Size = New System.Drawing.Size(120, 20)
        Me.NUDcount.TabIndex = 1
        Me.NUDcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBbat
        '
        Me.CBbat.AutoSize = True
        Me.CBbat.Checked = True
        Me.CBbat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBbat.Location = New System.Drawing.Point(14, 109)
        Me.CBbat.Name = "CBbat"
        Me.CBbat.Size = New System.Drawing.Size(237, 17)
        Me.CBbat.TabIndex = 13
        Me.CBbat.Text = "Tạo tập tin .BAT để dễ ghép ~ tập tin này lại"
        Me.CBbat.UseVisualStyleBackColor = True
        '
        'RBcount
        '
        Me.RBcount.AutoSize = True
        Me.RBcount.Location = New System.Drawing.Point(3, 49)
        Me.RBcount.Name = "RBcount"
        Me.RBcount.Size = New System.Drawing.Size(159, 17)
        Me.RBcount.TabIndex = 9
        Me.RBcount.Text = "Tính theo số phần được tạo"
        Me.RBcount.UseVisualStyleBackColor = True
        '
        'Lbdestdir
        '
        Me.Lbdestdir.AutoSize = True
        Me.Lbdestdir.Location = New System.Drawing.Point(5, 85)
        Me.Lbdestdir.Name = "Lbdestdir"
        Me.Lbdestdir.Size = New System.Drawing.Size(75, 13)
        Me.Lbdestdir.TabIndex = 12
        Me.Lbdestdir.Text = "Thư mục đích"
        '
        'Butsldir
        '
        Me.Butsldir.Location = New System.Drawing.Point(423, 79)
        Me.Butsldir.Name = "Butsldir"
        Me.Butsldir.Size = New System.Drawing.Size(75, 23)
        Me.Butsldir.TabIndex = 4
        Me.Butsldir.Text = "Duyệt"
        Me.Butsldir.UseVisualStyleBackColor = True
        '
        'TBdirsplit
        '
        Me.TBdirsplit.BackColor = System.Drawing.Color.White
        Me.TBdirsplit.Location = New System.Drawing.Point(117, 81)
        Me.TBdirsplit.Name = "TBdirsplit"
        Me.TBdirsplit.ReadOnly = True
        Me.TBdirsplit.Size = New System.Drawing.Size(300, 20)
        Me.TBdirsplit.TabIndex = 3
        '
        'Pcopy
        '
        Me.Pcopy.Controls.Add(Me.Lbcopysize)
        Me.Pcopy.Controls.Add(Me.NUDcopysize)
        Me.Pcopy.Controls.Add(Me.RBcopysize)
        Me.Pcopy.Controls.Add(Me.RBcopypos)
        Me.Pcopy.Controls.Add(Me.Lb1)
        Me.Pcopy.Controls.Add(Me.Lbcopyto)
        Me.Pcopy.Controls.Add(Me.Butcopyto)
        Me.Pcopy.Controls.Add(Me.TBcopyto)
        Me.Pcopy.Controls.Add(Me.NUDcopyend)
        Me.Pcopy.Controls.Add(Me.NUDcopystart)
        Me.Pcopy.Controls.Add(Me.Lbcopy)
        Me.Pcopy.Enabled = False
        Me.Pcopy.Location = New System.Drawing.Point(6, 9)
        Me.Pcopy.Name = "Pcopy"
        Me.Pcopy.Size = New System.Drawing.Size(510, 154)
        Me.Pcopy.TabIndex = 12
        '
        'Lbcopysize
        '
        Me.Lbcopysize.AutoSize = True
        Me.Lbcopysize.Location = New System.Drawing.Point(302, 87)
        Me.Lbcopysize.Name = "Lbcopysize"
        Me.Lbcopysize.Size = New System.Drawing.Size(100, 13)
        Me.Lbcopysize.TabIndex = 11
        Me.Lbcopysize.Text = "Byte = 0 KB = 0 MB"
        '
        'NUDcopysize
        '
        Me.NUDcopysize.BackColor = System.Drawing.Color.White
        Me.NUDcopysize.Location = New System.Drawing.Point(176, 83)
        Me.NUDcopysize.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDcopysize.Name = "NUDcopysize"
        Me.NUDcopysize.Size = New System.Drawing.Size(120, 20)
        Me.NUDcopysize.TabIndex = 10
        Me.NUDcopysize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RBcopysize
        '
        Me.RBcopysize.AutoSize = True
        Me.RBcopysize.Checked = True
        Me.RBcopysize.Location = New System.Drawing.Point(10, 85)
        Me.RBcopysize.Name = "RBcopysize"
        Me.RBcopysize.Size = New System.Drawing.Size(127, 17)
        Me.RBcopysize.TabIndex = 9
        Me.RBcopysize.TabStop = True
        Me.RBcopysize.Text = "Tính theo kích thước"
        Me.RBcopysize.UseVisualStyleBackColor = True
        '
        'RBcopypos
        '
        Me.RBcopypos.AutoSize = True
        Me.RBcopypos.Location = New System.Drawing.Point(10, 59)
        Me.RBcopypos.Name = "RBcopypos"
        Me.RBcopypos.Size = New System.Drawing.Size(162, 17)
        Me.RBcopypos.TabIndex = 8
        Me.RBcopypos.Text = "Tính theo vị trí Byte kết thúc"
        Me.RBcopypos.UseVisualStyleBackColor = True
        '
        'Lb1
        '
        Me.Lb1.AutoSize = True
        Me.Lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.Location = New System.Drawing.Point(7, 7)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(410, 13)
        Me.Lb1.TabIndex = 7
        Me.Lb1.Text = "Vị trí Byte đầu tiên của tập tin là 1 ; vị trí Byte cuối cùng = kích thước"
        '
        'Lbcopyto
        '
        Me.Lbcopyto.AutoSize = True
        Me.Lbcopyto.Location = New System.Drawing.Point(4, 128)
        Me.Lbcopyto.Name = "Lbcopyto"
        Me.Lbcopyto.Size = New System.Drawing.Size(53, 13)
        Me.Lbcopyto.TabIndex = 6
        Me.Lbcopyto.Text = "Copy đến"
        '
        'Butcopyto
        '
        Me.Butcopyto.Location = New System.Drawing.Point(392, 122)
        Me.Butcopyto.Name = "Butcopyto"
        Me.Butcopyto.Size = New System.Drawing.Size(75, 23)
        Me.Butcopyto.TabIndex = 5
        Me.Butcopyto.Text = "Duyệt"
        Me.Butcopyto.UseVisualStyleBackColor = True
        '
        'TBcopyto
        '
        Me.TBcopyto.BackColor = System.Drawing.Color.White
        Me.TBcopyto.Location = New System.Drawing.Point(86, 124)
        Me.TBcopyto.Name = "TBcopyto"
        Me.TBcopyto.ReadOnly = True
        Me.TBcopyto.Size = New System.Drawing.Size(300, 20)
        Me.TBcopyto.TabIndex = 4
        '
        'NUDcopyend
        '
        Me.NUDcopyend.BackColor = System.Drawing.Color.White
        Me.NUDcopyend.Location = New System.Drawing.Point(176, 57)
        Me.NUDcopyend.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDcopyend.Name = "NUDcopyend"
        Me.NUDcopyend.Size = New System.Drawing.Size(120, 20)
        Me.NUDcopyend.TabIndex = 2
        Me.NUDcopyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUDcopystart
        '
        Me.NUDcopystart.Location = New System.Drawing.Point(176, 31)
        Me.NUDcopystart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDcopystart.Name = "NUDcopystart"
        Me.NUDcopystart.Size = New System.Drawing.Size(120, 20)
        Me.NUDcopystart.TabIndex = 1
        Me.NUDcopystart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbcopy
        '
        Me.Lbcopy.AutoSize = True
        Me.Lbcopy.Location = New System.Drawing.Point(10, 35)
        Me.Lbcopy.Name = "Lbcopy"
        Me.Lbcopy.Size = New System.Drawing.Size(119, 13)
        Me.Lbcopy.TabIndex = 0
        Me.Lbcopy.Text = "Vị trí Byte bắt đầu copy"
        '
        'RBcopy
        '
        Me.RBcopy.AutoSize = True
        Me.RBcopy.Location = New System.Drawing.Point(298, 67)
        Me.RBcopy.Name = "RBcopy"
        Me.RBcopy.Size = New System.Drawing.Size(126, 17)
        Me.RBcopy.TabIndex = 18
        Me.RBcopy.TabStop = True
        Me.RBcopy.Text = "Copy lấy 1 phần tùy ý"
        Me.RBcopy.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(255, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Bytes"
        '
        'Butstart
        '
        Me.Butstart.Enabled = False
        Me.Butstart.Location = New System.Drawing.Point(190, 268)
        Me.Butstart.Name = "Butstart"
        Me.Butstart.Size = New System.Drawing.Size(75, 23)
        Me.Butstart.TabIndex = 14
        Me.Butstart.Text = "Bắt đầu"
        Me.Butstart.UseVisualStyleBackColor = True
        '
        'TBsize
        '
        Me.TBsize.BackColor = System.Drawing.Color.White
        Me.TBsize.Location = New System.Drawing.Point(149, 32)
        Me.TBsize.Name = "TBsize"
        Me.TBsize.ReadOnly = True
        Me.TBsize.Size = New System.Drawing.Size(100, 20)
        Me.TBsize.TabIndex = 15
        Me.TBsize.Text = "0"
        Me.TBsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RBsplit
        '
        Me.RBsplit.AutoSize = True
        Me.RBsplit.Checked = True
        Me.RBsplit.Location = New System.Drawing.Point(30, 67)
        Me.RBsplit.Name = "RBsplit"
        Me.RBsplit.Size = New System.Drawing.Size(153, 17)
        Me.RBsplit.TabIndex = 7
        Me.RBsplit.TabStop = True
        Me.RBsplit.Text = "Chia nhỏ thành nhiều phần"
        Me.RBsplit.UseVisualStyleBackColor = True
        '
        'Butslfile
        '
        Me.Butslfile.Location = New System.Drawing.Point(455, 4)
        Me.Butslfile.Name = "Butslfile"
        Me.Butslfile.Size = New System.Drawing.Size(75, 23)
        Me.Butslfile.TabIndex = 2
        Me.Butslfile.Text = "Duyệt"
        Me.Butslfile.UseVisualStyleBackColor = True
        '
        'TBfile
        '
        Me.TBfile.BackColor = System.Drawing.Color.White
        Me.TBfile.Location = New System.Drawing.Point(149, 6)
        Me.TBfile.Name = "TBfile"
        Me.TBfile.ReadOnly = True
        Me.TBfile.Size = New System.Drawing.Size(300, 20)
        Me.TBfile.TabIndex = 1
        '
        'Lbsplit
        '
        Me.Lbsplit.AutoSize = True
        Me.Lbsplit.Location = New System.Drawing.Point(8, 9)
        Me.Lbsplit.Name = "Lbsplit"
        Me.Lbsplit.Size = New System.Drawing.Size(73, 39)
        Me.Lbsplit.TabIndex = 0
        Me.Lbsplit.Text = "Tập tin nguồn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kích thước"
        '
        'TP2
        '
        Me.TP2.BackColor = System.Drawing.Color.AliceBlue
        Me.TP2.Controls.Add(Me.Lbsaveto)
        Me.TP2.Controls.Add(Me.Butjoinsl)
        Me.TP2.Controls.Add(Me.TBjoinsaveto)
        Me.TP2.Controls.Add(Me.TS)
        Me.TP2.Controls.Add(Me.LV)
        Me.TP2.Controls.Add(Me.RBjoin2)
        Me.TP2.Controls.Add(Me.RBjoin1)
        Me.TP2.Location = New System.Drawing.Point(4, 22)
        Me.TP2.Name = "TP2"
        Me.TP2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP2.Size = New System.Drawing.Size(536, 297)
        Me.TP2.TabIndex = 1
        Me.TP2.Text = "Ghép nhiều tập tin lại"
        '
        'Lbsaveto
        '
        Me.Lbsaveto.AutoSize = True
        Me.Lbsaveto.Location = New System.Drawing.Point(37, 250)
        Me.Lbsaveto.Name = "Lbsaveto"
        Me.Lbsaveto.Size = New System.Drawing.Size(53, 13)
        Me.Lbsaveto.TabIndex = 9
        Me.Lbsaveto.Text = "Copy đến"
        '
        'Butjoinsl
        '
        Me.Butjoinsl.Location = New System.Drawing.Point(425, 244)
        Me.Butjoinsl.Name = "Butjoinsl"
        Me.Butjoinsl.Size = New System.Drawing.Size(75, 23)
        Me.Butjoinsl.TabIndex = 8
        Me.Butjoinsl.Text = "Duyệt"
        Me.Butjoinsl.UseVisualStyleBackColor = True
        '
        'TBjoinsaveto
        '
        Me.TBjoinsaveto.BackColor = System.Drawing.Color.White
        Me.TBjoinsaveto.Location = New System.Drawing.Point(119, 246)
        Me.TBjoinsaveto.Name = "TBjoinsaveto"
        Me.TBjoinsaveto.ReadOnly = True
        Me.TBjoinsaveto.Size = New System.Drawing.Size(300, 20)
        Me.TBjoinsaveto.TabIndex = 7
        '
        'TS
        '
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Butjoinstart, Me.Butjoinstop, Me.Butadd, Me.Butdel, Me.Butup, Me.Butdown})
        Me.TS.Location = New System.Drawing.Point(3, 269)
        Me.TS.Name = "TS"
        Me.TS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.TS.Size = New System.Drawing.Size(530, 25)
        Me.TS.TabIndex = 2
        '
        'Butjoinstart
        '
        Me.Butjoinstart.AutoSize = False
        Me.Butjoinstart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butjoinstart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butjoinstart.Name = "Butjoinstart"
        Me.Butjoinstart.Size = New System.Drawing.Size(85, 22)
        Me.Butjoinstart.Text = "Bắt đầu"
        '
        'Butjoinstop
        '
        Me.Butjoinstop.AutoSize = False
        Me.Butjoinstop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butjoinstop.Enabled = False
        Me.Butjoinstop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butjoinstop.Name = "Butjoinstop"
        Me.Butjoinstop.Size = New System.Drawing.Size(85, 22)
        Me.Butjoinstop.Text = "Dừng lại"
        '
        'Butadd
        '
        Me.Butadd.AutoSize = False
        Me.Butadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butadd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butadd.Name = "Butadd"
        Me.Butadd.Size = New System.Drawing.Size(85, 22)
        Me.Butadd.Text = "Thêm"
        '
        'Butdel
        '
        Me.Butdel.AutoSize = False
        Me.Butdel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butdel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butdel.Name = "Butdel"
        Me.Butdel.Size = New System.Drawing.Size(85, 22)
        Me.Butdel.Text = "Xóa"
        '
        'Butup
        '
        Me.Butup.AutoSize = False
        Me.Butup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butup.Name = "Butup"
        Me.Butup.Size = New System.Drawing.Size(85, 22)
        Me.Butup.Text = "Lên"
        '
        'Butdown
        '
        Me.Butdown.AutoSize = False
        Me.Butdown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Butdown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Butdown.Name = "Butdown"
        Me.Butdown.Size = New System.Drawing.Size(85, 22)
        Me.Butdown.Text = "Xuống"
        '
        'LV
        '
        Me.LV.AllowDrop = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = True
        Me.LV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(6, 29)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(524, 211)
        Me.LV.TabIndex = 0
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Tập tin"
        Me.ColumnHeader2.Width = 400
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Kích thước ( byte )"
        '
        'RBjoin2
        '
        Me.RBjoin2.AutoSize = True
        Me.RBjoin2.Location = New System.Drawing.Point(329, 6)
        Me.RBjoin2.Name = "RBjoin2"
        Me.RBjoin2.Size = New System.Drawing.Size(90, 17)
        Me.RBjoin2.TabIndex = 1
        Me.RBjoin2.Text = "Tập tin bất kỳ"
        Me.RBjoin2.UseVisualStyleBackColor = True
        '
        'RBjoin1
        '
        Me.RBjoin1.AutoSize = True
        Me.RBjoin1.Checked = True
        Me.RBjoin1.Location = New System.Drawing.Point(40, 6)
        Me.RBjoin1.Name = "RBjoin1"
        Me.RBjoin1.Size = New System.Drawing.Size(183, 17)
        Me.RBjoin1.TabIndex = 0
        Me.RBjoin1.TabStop = True
        Me.RBjoin1.Text = "Tập tin được tạo bởi chương trình"
        Me.RBjoin1.UseVisualStyleBackColor = True
        '
        'PB
        '
        Me.PB.BackColor = System.Drawing.Color.White
        Me.PB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB.Location = New System.Drawing.Point(0, 323)
        Me.PB.Maximum = 1000
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(544, 15)
        Me.PB.TabIndex = 13
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 338)
        Me.Controls.Add(Me.TC)
        Me.Controls.Add(Me.PB)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "RegToy - File Splitter"
        Me.TC.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.TP1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Psplit.ResumeLayout(False)
        Me.Psplit.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NUDsize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pcopy.ResumeLayout(False)
        Me.Pcopy.PerformLayout()
        CType(Me.NUDcopysize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcopyend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcopystart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP2.ResumeLayout(False)
        Me.TP2.PerformLayout()
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TC As System.Windows.Forms.TabControl
    Friend WithEvents TP1 As System.Windows.Forms.TabPage
    Friend WithEvents Butsldir As System.Windows.Forms.Button
    Friend WithEvents TBdirsplit As System.Windows.Forms.TextBox
    Friend WithEvents Butslfile As System.Windows.Forms.Button
    Friend WithEvents TBfile As System.Windows.Forms.TextBox
    Friend WithEvents Lbsplit As System.Windows.Forms.Label
    Friend WithEvents TP2 As System.Windows.Forms.TabPage
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RBsplit As System.Windows.Forms.RadioButton
    Friend WithEvents RBcount As System.Windows.Forms.RadioButton
    Friend WithEvents Pcopy As System.Windows.Forms.Panel
    Friend WithEvents NUDcopyend As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDcopystart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbcopy As System.Windows.Forms.Label
    Friend WithEvents NUDcount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Butstart As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents TBsize As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Psplit As System.Windows.Forms.Panel
    Friend WithEvents Lbdestdir As System.Windows.Forms.Label
    Friend WithEvents CBbat As System.Windows.Forms.CheckBox
    Friend WithEvents Lbcopyto As System.Windows.Forms.Label
    Friend WithEvents Butcopyto As System.Windows.Forms.Button
    Friend WithEvents TBcopyto As System.Windows.Forms.TextBox
    Friend WithEvents Lb2 As System.Windows.Forms.Label
    Friend WithEvents NUDsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Butstop As System.Windows.Forms.Button
    Friend WithEvents RBjoin2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBjoin1 As System.Windows.Forms.RadioButton
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    Friend WithEvents Lbcopysize As System.Windows.Forms.Label
    Friend WithEvents NUDcopysize As System.Windows.Forms.NumericUpDown
    Friend WithEvents RBcopysize As System.Windows.Forms.RadioButton
    Friend WithEvents RBcopypos As System.Windows.Forms.RadioButton
    Friend WithEvents RBsize As System.Windows.Forms.RadioButton
    Friend WithEvents RBcopy As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RBbyte As System.Windows.Forms.RadioButton
    Friend WithEvents RBkb As System.Windows.Forms.RadioButton
    Friend WithEvents RBmb As System.Windows.Forms.RadioButton
    Friend WithEvents Lbsize As System.Windows.Forms.Label
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents Butadd As System.Windows.Forms.ToolStripButton
    Friend WithEvents Butdel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Butup As System.Windows.Forms.ToolStripButton
    Friend WithEvents Butdown As System.Windows.Forms.ToolStripButton
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Butjoinstart As System.Windows.Forms.ToolStripButton
    Friend WithEvents Butjoinstop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lbsaveto As System.Windows.Forms.Label
    Friend WithEvents Butjoinsl As System.Windows.Forms.Button
    Friend WithEvents TBjoinsaveto As System.Windows.Forms.TextBox

End Class
