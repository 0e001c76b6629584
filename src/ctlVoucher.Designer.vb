<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlVoucher
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtScan = New System.Windows.Forms.TextBox
        Me.btnBalance = New System.Windows.Forms.Button
        Me.labScan = New System.Windows.Forms.Label
        Me.labVoucherBalance = New System.Windows.Forms.Label
        Me.btnCashWithdrawl = New System.Windows.Forms.Button
        Me.labAmount = New System.Windows.Forms.Label
        Me.btnRequestVoucher = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnFindW2gTransaction = New System.Windows.Forms.Button
        Me.btnW2gUnLock = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnVoucherTransactions = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.labVoucherError = New System.Windows.Forms.Label
        Me.tm9 = New System.Windows.Forms.Button
        Me.tm8 = New System.Windows.Forms.Button
        Me.tm7 = New System.Windows.Forms.Button
        Me.tm6 = New System.Windows.Forms.Button
        Me.tm5 = New System.Windows.Forms.Button
        Me.tm4 = New System.Windows.Forms.Button
        Me.tm3 = New System.Windows.Forms.Button
        Me.tm2 = New System.Windows.Forms.Button
        Me.tm1 = New System.Windows.Forms.Button
        Me.tmX = New System.Windows.Forms.Button
        Me.tm0 = New System.Windows.Forms.Button
        Me.btnPeriod2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(6, 253)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(149, 124)
        Me.GroupBox4.TabIndex = 528
        Me.GroupBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(3, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(143, 113)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 500
        Me.PictureBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtScan)
        Me.GroupBox3.Controls.Add(Me.btnBalance)
        Me.GroupBox3.Controls.Add(Me.labScan)
        Me.GroupBox3.Controls.Add(Me.labVoucherBalance)
        Me.GroupBox3.Controls.Add(Me.btnCashWithdrawl)
        Me.GroupBox3.Controls.Add(Me.labAmount)
        Me.GroupBox3.Controls.Add(Me.btnRequestVoucher)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(167, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(311, 202)
        Me.GroupBox3.TabIndex = 527
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VOUCHER"
        '
        'txtScan
        '
        Me.txtScan.BackColor = System.Drawing.Color.Black
        Me.txtScan.ForeColor = System.Drawing.Color.White
        Me.txtScan.Location = New System.Drawing.Point(167, 89)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(133, 20)
        Me.txtScan.TabIndex = 501
        '
        'btnBalance
        '
        Me.btnBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnBalance.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnBalance.FlatAppearance.BorderSize = 4
        Me.btnBalance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBalance.Location = New System.Drawing.Point(6, 151)
        Me.btnBalance.Name = "btnBalance"
        Me.btnBalance.Size = New System.Drawing.Size(151, 40)
        Me.btnBalance.TabIndex = 492
        Me.btnBalance.Text = "BALANCE"
        Me.btnBalance.UseVisualStyleBackColor = False
        '
        'labScan
        '
        Me.labScan.AutoSize = True
        Me.labScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScan.Location = New System.Drawing.Point(165, 69)
        Me.labScan.Name = "labScan"
        Me.labScan.Size = New System.Drawing.Size(115, 16)
        Me.labScan.TabIndex = 491
        Me.labScan.Text = "SCAN VOUCHER"
        '
        'labVoucherBalance
        '
        Me.labVoucherBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.labVoucherBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVoucherBalance.ForeColor = System.Drawing.Color.White
        Me.labVoucherBalance.Location = New System.Drawing.Point(164, 135)
        Me.labVoucherBalance.Name = "labVoucherBalance"
        Me.labVoucherBalance.Size = New System.Drawing.Size(136, 25)
        Me.labVoucherBalance.TabIndex = 402
        Me.labVoucherBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCashWithdrawl
        '
        Me.btnCashWithdrawl.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnCashWithdrawl.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCashWithdrawl.FlatAppearance.BorderSize = 4
        Me.btnCashWithdrawl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashWithdrawl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCashWithdrawl.ForeColor = System.Drawing.Color.White
        Me.btnCashWithdrawl.Location = New System.Drawing.Point(6, 106)
        Me.btnCashWithdrawl.Name = "btnCashWithdrawl"
        Me.btnCashWithdrawl.Size = New System.Drawing.Size(151, 40)
        Me.btnCashWithdrawl.TabIndex = 401
        Me.btnCashWithdrawl.Tag = "0"
        Me.btnCashWithdrawl.Text = "CASH VOUCHER"
        Me.btnCashWithdrawl.UseVisualStyleBackColor = False
        '
        'labAmount
        '
        Me.labAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.labAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAmount.ForeColor = System.Drawing.Color.White
        Me.labAmount.Location = New System.Drawing.Point(164, 24)
        Me.labAmount.Name = "labAmount"
        Me.labAmount.Size = New System.Drawing.Size(136, 34)
        Me.labAmount.TabIndex = 395
        Me.labAmount.Text = "Enter Amount"
        Me.labAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRequestVoucher
        '
        Me.btnRequestVoucher.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnRequestVoucher.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnRequestVoucher.FlatAppearance.BorderSize = 4
        Me.btnRequestVoucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRequestVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRequestVoucher.Location = New System.Drawing.Point(6, 24)
        Me.btnRequestVoucher.Name = "btnRequestVoucher"
        Me.btnRequestVoucher.Size = New System.Drawing.Size(151, 40)
        Me.btnRequestVoucher.TabIndex = 472
        Me.btnRequestVoucher.Text = "SELL VOUCHER"
        Me.btnRequestVoucher.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnFindW2gTransaction)
        Me.GroupBox2.Controls.Add(Me.btnW2gUnLock)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(6, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(149, 97)
        Me.GroupBox2.TabIndex = 526
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "W2G"
        '
        'btnFindW2gTransaction
        '
        Me.btnFindW2gTransaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnFindW2gTransaction.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnFindW2gTransaction.FlatAppearance.BorderSize = 4
        Me.btnFindW2gTransaction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindW2gTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindW2gTransaction.Location = New System.Drawing.Point(6, 54)
        Me.btnFindW2gTransaction.Name = "btnFindW2gTransaction"
        Me.btnFindW2gTransaction.Size = New System.Drawing.Size(133, 33)
        Me.btnFindW2gTransaction.TabIndex = 503
        Me.btnFindW2gTransaction.Text = "W2G FIND"
        Me.btnFindW2gTransaction.UseVisualStyleBackColor = False
        '
        'btnW2gUnLock
        '
        Me.btnW2gUnLock.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnW2gUnLock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnW2gUnLock.FlatAppearance.BorderSize = 4
        Me.btnW2gUnLock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnW2gUnLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW2gUnLock.Location = New System.Drawing.Point(6, 19)
        Me.btnW2gUnLock.Name = "btnW2gUnLock"
        Me.btnW2gUnLock.Size = New System.Drawing.Size(133, 33)
        Me.btnW2gUnLock.TabIndex = 502
        Me.btnW2gUnLock.Text = "W2G UNLOCK"
        Me.btnW2gUnLock.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnVoucherTransactions)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(6, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 100)
        Me.GroupBox1.TabIndex = 525
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "REPORTS"
        '
        'btnVoucherTransactions
        '
        Me.btnVoucherTransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnVoucherTransactions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnVoucherTransactions.FlatAppearance.BorderSize = 4
        Me.btnVoucherTransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVoucherTransactions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoucherTransactions.Location = New System.Drawing.Point(9, 22)
        Me.btnVoucherTransactions.Name = "btnVoucherTransactions"
        Me.btnVoucherTransactions.Size = New System.Drawing.Size(133, 33)
        Me.btnVoucherTransactions.TabIndex = 458
        Me.btnVoucherTransactions.Text = "TRANSACTIONS"
        Me.btnVoucherTransactions.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(167, 247)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(311, 160)
        Me.Label4.TabIndex = 524
        Me.Label4.Text = "FREE TEXT AREA FOR IMPORTANT INFORMATION"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(492, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 13)
        Me.Label8.TabIndex = 523
        Me.Label8.Text = "ENTER PURCHASE AMOUNT"
        '
        'labVoucherError
        '
        Me.labVoucherError.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.labVoucherError.ForeColor = System.Drawing.Color.White
        Me.labVoucherError.Location = New System.Drawing.Point(5, 407)
        Me.labVoucherError.Name = "labVoucherError"
        Me.labVoucherError.Size = New System.Drawing.Size(649, 19)
        Me.labVoucherError.TabIndex = 522
        '
        'tm9
        '
        Me.tm9.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm9.FlatAppearance.BorderSize = 4
        Me.tm9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm9.ForeColor = System.Drawing.Color.White
        Me.tm9.Location = New System.Drawing.Point(594, 61)
        Me.tm9.Name = "tm9"
        Me.tm9.Size = New System.Drawing.Size(50, 50)
        Me.tm9.TabIndex = 520
        Me.tm9.Tag = "9"
        Me.tm9.Text = "9"
        Me.tm9.UseVisualStyleBackColor = False
        '
        'tm8
        '
        Me.tm8.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm8.FlatAppearance.BorderSize = 4
        Me.tm8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm8.ForeColor = System.Drawing.Color.White
        Me.tm8.Location = New System.Drawing.Point(543, 61)
        Me.tm8.Name = "tm8"
        Me.tm8.Size = New System.Drawing.Size(50, 50)
        Me.tm8.TabIndex = 519
        Me.tm8.Tag = "8"
        Me.tm8.Text = "8"
        Me.tm8.UseVisualStyleBackColor = False
        '
        'tm7
        '
        Me.tm7.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm7.FlatAppearance.BorderSize = 4
        Me.tm7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm7.ForeColor = System.Drawing.Color.White
        Me.tm7.Location = New System.Drawing.Point(492, 61)
        Me.tm7.Name = "tm7"
        Me.tm7.Size = New System.Drawing.Size(50, 50)
        Me.tm7.TabIndex = 518
        Me.tm7.Tag = "7"
        Me.tm7.Text = "7"
        Me.tm7.UseVisualStyleBackColor = False
        '
        'tm6
        '
        Me.tm6.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm6.FlatAppearance.BorderSize = 4
        Me.tm6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm6.ForeColor = System.Drawing.Color.White
        Me.tm6.Location = New System.Drawing.Point(594, 112)
        Me.tm6.Name = "tm6"
        Me.tm6.Size = New System.Drawing.Size(50, 50)
        Me.tm6.TabIndex = 517
        Me.tm6.Tag = "6"
        Me.tm6.Text = "6"
        Me.tm6.UseVisualStyleBackColor = False
        '
        'tm5
        '
        Me.tm5.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm5.FlatAppearance.BorderSize = 4
        Me.tm5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm5.ForeColor = System.Drawing.Color.White
        Me.tm5.Location = New System.Drawing.Point(543, 112)
        Me.tm5.Name = "tm5"
        Me.tm5.Size = New System.Drawing.Size(50, 50)
        Me.tm5.TabIndex = 516
        Me.tm5.Tag = "5"
        Me.tm5.Text = "5"
        Me.tm5.UseVisualStyleBackColor = False
        '
        'tm4
        '
        Me.tm4.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm4.FlatAppearance.BorderSize = 4
        Me.tm4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm4.ForeColor = System.Drawing.Color.White
        Me.tm4.Location = New System.Drawing.Point(492, 112)
        Me.tm4.Name = "tm4"
        Me.tm4.Size = New System.Drawing.Size(50, 50)
        Me.tm4.TabIndex = 515
        Me.tm4.Tag = "4"
        Me.tm4.Text = "4"
        Me.tm4.UseVisualStyleBackColor = False
        '
        'tm3
        '
        Me.tm3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm3.FlatAppearance.BorderSize = 4
        Me.tm3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm3.ForeColor = System.Drawing.Color.White
        Me.tm3.Location = New System.Drawing.Point(594, 163)
        Me.tm3.Name = "tm3"
        Me.tm3.Size = New System.Drawing.Size(50, 50)
        Me.tm3.TabIndex = 514
        Me.tm3.Tag = "3"
        Me.tm3.Text = "3"
        Me.tm3.UseVisualStyleBackColor = False
        '
        'tm2
        '
        Me.tm2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm2.FlatAppearance.BorderSize = 4
        Me.tm2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm2.ForeColor = System.Drawing.Color.White
        Me.tm2.Location = New System.Drawing.Point(543, 163)
        Me.tm2.Name = "tm2"
        Me.tm2.Size = New System.Drawing.Size(50, 50)
        Me.tm2.TabIndex = 513
        Me.tm2.Tag = "2"
        Me.tm2.Text = "2"
        Me.tm2.UseVisualStyleBackColor = False
        '
        'tm1
        '
        Me.tm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm1.FlatAppearance.BorderSize = 4
        Me.tm1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm1.ForeColor = System.Drawing.Color.White
        Me.tm1.Location = New System.Drawing.Point(492, 163)
        Me.tm1.Name = "tm1"
        Me.tm1.Size = New System.Drawing.Size(50, 50)
        Me.tm1.TabIndex = 512
        Me.tm1.Tag = "1"
        Me.tm1.Text = "1"
        Me.tm1.UseVisualStyleBackColor = False
        '
        'tmX
        '
        Me.tmX.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tmX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tmX.FlatAppearance.BorderSize = 4
        Me.tmX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmX.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmX.ForeColor = System.Drawing.Color.White
        Me.tmX.Location = New System.Drawing.Point(594, 214)
        Me.tmX.Name = "tmX"
        Me.tmX.Size = New System.Drawing.Size(50, 50)
        Me.tmX.TabIndex = 511
        Me.tmX.Text = "X"
        Me.tmX.UseVisualStyleBackColor = False
        '
        'tm0
        '
        Me.tm0.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.tm0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tm0.FlatAppearance.BorderSize = 4
        Me.tm0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tm0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tm0.ForeColor = System.Drawing.Color.White
        Me.tm0.Location = New System.Drawing.Point(543, 214)
        Me.tm0.Name = "tm0"
        Me.tm0.Size = New System.Drawing.Size(50, 50)
        Me.tm0.TabIndex = 510
        Me.tm0.Tag = "0"
        Me.tm0.Text = "0"
        Me.tm0.UseVisualStyleBackColor = False
        '
        'btnPeriod2
        '
        Me.btnPeriod2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnPeriod2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnPeriod2.FlatAppearance.BorderSize = 4
        Me.btnPeriod2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPeriod2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriod2.ForeColor = System.Drawing.Color.White
        Me.btnPeriod2.Location = New System.Drawing.Point(492, 214)
        Me.btnPeriod2.Name = "btnPeriod2"
        Me.btnPeriod2.Size = New System.Drawing.Size(50, 50)
        Me.btnPeriod2.TabIndex = 509
        Me.btnPeriod2.Text = "."
        Me.btnPeriod2.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Green
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(658, 28)
        Me.Label5.TabIndex = 508
        Me.Label5.Text = "BUY - CASH VOUCHERS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctlVoucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.labVoucherError)
        Me.Controls.Add(Me.tm9)
        Me.Controls.Add(Me.tm8)
        Me.Controls.Add(Me.tm7)
        Me.Controls.Add(Me.tm6)
        Me.Controls.Add(Me.tm5)
        Me.Controls.Add(Me.tm4)
        Me.Controls.Add(Me.tm3)
        Me.Controls.Add(Me.tm2)
        Me.Controls.Add(Me.tm1)
        Me.Controls.Add(Me.tmX)
        Me.Controls.Add(Me.tm0)
        Me.Controls.Add(Me.btnPeriod2)
        Me.Controls.Add(Me.Label5)
        Me.Name = "ctlVoucher"
        Me.Size = New System.Drawing.Size(659, 432)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents btnBalance As System.Windows.Forms.Button
    Friend WithEvents labScan As System.Windows.Forms.Label
    Friend WithEvents labVoucherBalance As System.Windows.Forms.Label
    Friend WithEvents btnCashWithdrawl As System.Windows.Forms.Button
    Friend WithEvents labAmount As System.Windows.Forms.Label
    Friend WithEvents btnRequestVoucher As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFindW2gTransaction As System.Windows.Forms.Button
    Friend WithEvents btnW2gUnLock As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnVoucherTransactions As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents labVoucherError As System.Windows.Forms.Label
    Friend WithEvents tm9 As System.Windows.Forms.Button
    Friend WithEvents tm8 As System.Windows.Forms.Button
    Friend WithEvents tm7 As System.Windows.Forms.Button
    Friend WithEvents tm6 As System.Windows.Forms.Button
    Friend WithEvents tm5 As System.Windows.Forms.Button
    Friend WithEvents tm4 As System.Windows.Forms.Button
    Friend WithEvents tm3 As System.Windows.Forms.Button
    Friend WithEvents tm2 As System.Windows.Forms.Button
    Friend WithEvents tm1 As System.Windows.Forms.Button
    Friend WithEvents tmX As System.Windows.Forms.Button
    Friend WithEvents tm0 As System.Windows.Forms.Button
    Friend WithEvents btnPeriod2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
