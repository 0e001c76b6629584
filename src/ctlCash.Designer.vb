<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCash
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
        Me.btnCashDrawerHelp = New System.Windows.Forms.Button
        Me.btnPrintShiftRegister = New System.Windows.Forms.Button
        Me.btnResetCashDrawer = New System.Windows.Forms.Button
        Me.btnEndShift = New System.Windows.Forms.Button
        Me.btnStartShift = New System.Windows.Forms.Button
        Me.btnWithdraw = New System.Windows.Forms.Button
        Me.btnDeposit = New System.Windows.Forms.Button
        Me.btnEnter = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btnX = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btnPeriod = New System.Windows.Forms.Button
        Me.labCash = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCashDrawerHelp
        '
        Me.btnCashDrawerHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnCashDrawerHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCashDrawerHelp.FlatAppearance.BorderSize = 4
        Me.btnCashDrawerHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashDrawerHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCashDrawerHelp.ForeColor = System.Drawing.Color.Brown
        Me.btnCashDrawerHelp.Location = New System.Drawing.Point(0, 383)
        Me.btnCashDrawerHelp.Name = "btnCashDrawerHelp"
        Me.btnCashDrawerHelp.Size = New System.Drawing.Size(88, 47)
        Me.btnCashDrawerHelp.TabIndex = 480
        Me.btnCashDrawerHelp.Text = "HELP"
        Me.btnCashDrawerHelp.UseVisualStyleBackColor = False
        '
        'btnPrintShiftRegister
        '
        Me.btnPrintShiftRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnPrintShiftRegister.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnPrintShiftRegister.FlatAppearance.BorderSize = 4
        Me.btnPrintShiftRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintShiftRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintShiftRegister.ForeColor = System.Drawing.Color.Brown
        Me.btnPrintShiftRegister.Location = New System.Drawing.Point(92, 383)
        Me.btnPrintShiftRegister.Name = "btnPrintShiftRegister"
        Me.btnPrintShiftRegister.Size = New System.Drawing.Size(181, 47)
        Me.btnPrintShiftRegister.TabIndex = 479
        Me.btnPrintShiftRegister.Text = "PRINT SHIFT REGISTER"
        Me.btnPrintShiftRegister.UseVisualStyleBackColor = False
        '
        'btnResetCashDrawer
        '
        Me.btnResetCashDrawer.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnResetCashDrawer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnResetCashDrawer.FlatAppearance.BorderSize = 4
        Me.btnResetCashDrawer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResetCashDrawer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetCashDrawer.ForeColor = System.Drawing.Color.Brown
        Me.btnResetCashDrawer.Location = New System.Drawing.Point(91, 336)
        Me.btnResetCashDrawer.Name = "btnResetCashDrawer"
        Me.btnResetCashDrawer.Size = New System.Drawing.Size(181, 43)
        Me.btnResetCashDrawer.TabIndex = 478
        Me.btnResetCashDrawer.Text = "RESET CASH DRAWER"
        Me.btnResetCashDrawer.UseVisualStyleBackColor = False
        '
        'btnEndShift
        '
        Me.btnEndShift.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnEndShift.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnEndShift.FlatAppearance.BorderSize = 4
        Me.btnEndShift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEndShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEndShift.ForeColor = System.Drawing.Color.Brown
        Me.btnEndShift.Location = New System.Drawing.Point(191, 284)
        Me.btnEndShift.Name = "btnEndShift"
        Me.btnEndShift.Size = New System.Drawing.Size(81, 48)
        Me.btnEndShift.TabIndex = 477
        Me.btnEndShift.Text = "END SHIFT"
        Me.btnEndShift.UseVisualStyleBackColor = False
        '
        'btnStartShift
        '
        Me.btnStartShift.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnStartShift.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnStartShift.FlatAppearance.BorderSize = 4
        Me.btnStartShift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartShift.ForeColor = System.Drawing.Color.Brown
        Me.btnStartShift.Location = New System.Drawing.Point(91, 284)
        Me.btnStartShift.Name = "btnStartShift"
        Me.btnStartShift.Size = New System.Drawing.Size(97, 48)
        Me.btnStartShift.TabIndex = 476
        Me.btnStartShift.Text = "START SHIFT"
        Me.btnStartShift.UseVisualStyleBackColor = False
        '
        'btnWithdraw
        '
        Me.btnWithdraw.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnWithdraw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnWithdraw.FlatAppearance.BorderSize = 4
        Me.btnWithdraw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWithdraw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWithdraw.ForeColor = System.Drawing.Color.Brown
        Me.btnWithdraw.Location = New System.Drawing.Point(0, 336)
        Me.btnWithdraw.Name = "btnWithdraw"
        Me.btnWithdraw.Size = New System.Drawing.Size(88, 43)
        Me.btnWithdraw.TabIndex = 475
        Me.btnWithdraw.Text = "WITHDRAW"
        Me.btnWithdraw.UseVisualStyleBackColor = False
        '
        'btnDeposit
        '
        Me.btnDeposit.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnDeposit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnDeposit.FlatAppearance.BorderSize = 4
        Me.btnDeposit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeposit.ForeColor = System.Drawing.Color.Brown
        Me.btnDeposit.Location = New System.Drawing.Point(0, 284)
        Me.btnDeposit.Name = "btnDeposit"
        Me.btnDeposit.Size = New System.Drawing.Size(88, 48)
        Me.btnDeposit.TabIndex = 474
        Me.btnDeposit.Text = "TILL DROP"
        Me.btnDeposit.UseVisualStyleBackColor = False
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnEnter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnEnter.FlatAppearance.BorderSize = 4
        Me.btnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.Brown
        Me.btnEnter.Location = New System.Drawing.Point(0, 234)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(88, 47)
        Me.btnEnter.TabIndex = 473
        Me.btnEnter.Text = "ENTER"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn9.FlatAppearance.BorderSize = 4
        Me.btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.Brown
        Me.btn9.Location = New System.Drawing.Point(184, 34)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(88, 47)
        Me.btn9.TabIndex = 472
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn8.FlatAppearance.BorderSize = 4
        Me.btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.Brown
        Me.btn8.Location = New System.Drawing.Point(92, 34)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(88, 47)
        Me.btn8.TabIndex = 471
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn7.FlatAppearance.BorderSize = 4
        Me.btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.Brown
        Me.btn7.Location = New System.Drawing.Point(0, 34)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(88, 47)
        Me.btn7.TabIndex = 470
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = False
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn6.FlatAppearance.BorderSize = 4
        Me.btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.Brown
        Me.btn6.Location = New System.Drawing.Point(184, 84)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(88, 47)
        Me.btn6.TabIndex = 469
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = False
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn5.FlatAppearance.BorderSize = 4
        Me.btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.Brown
        Me.btn5.Location = New System.Drawing.Point(92, 84)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(88, 47)
        Me.btn5.TabIndex = 468
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn4.FlatAppearance.BorderSize = 4
        Me.btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.Brown
        Me.btn4.Location = New System.Drawing.Point(0, 84)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(88, 47)
        Me.btn4.TabIndex = 467
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn3.FlatAppearance.BorderSize = 4
        Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.Brown
        Me.btn3.Location = New System.Drawing.Point(184, 134)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(88, 47)
        Me.btn3.TabIndex = 466
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn2.FlatAppearance.BorderSize = 4
        Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.Brown
        Me.btn2.Location = New System.Drawing.Point(92, 134)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(88, 47)
        Me.btn2.TabIndex = 465
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn1.FlatAppearance.BorderSize = 4
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.Brown
        Me.btn1.Location = New System.Drawing.Point(0, 134)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(88, 47)
        Me.btn1.TabIndex = 464
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btnX
        '
        Me.btnX.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnX.FlatAppearance.BorderSize = 4
        Me.btnX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnX.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.ForeColor = System.Drawing.Color.Brown
        Me.btnX.Location = New System.Drawing.Point(184, 184)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(88, 47)
        Me.btnX.TabIndex = 463
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = False
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btn0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btn0.FlatAppearance.BorderSize = 4
        Me.btn0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.Brown
        Me.btn0.Location = New System.Drawing.Point(92, 184)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(88, 47)
        Me.btn0.TabIndex = 462
        Me.btn0.Tag = "0"
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = False
        '
        'btnPeriod
        '
        Me.btnPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnPeriod.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnPeriod.FlatAppearance.BorderSize = 4
        Me.btnPeriod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriod.ForeColor = System.Drawing.Color.Brown
        Me.btnPeriod.Location = New System.Drawing.Point(0, 184)
        Me.btnPeriod.Name = "btnPeriod"
        Me.btnPeriod.Size = New System.Drawing.Size(88, 47)
        Me.btnPeriod.TabIndex = 461
        Me.btnPeriod.Text = "."
        Me.btnPeriod.UseVisualStyleBackColor = False
        '
        'labCash
        '
        Me.labCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.labCash.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCash.ForeColor = System.Drawing.Color.White
        Me.labCash.Location = New System.Drawing.Point(92, 234)
        Me.labCash.Name = "labCash"
        Me.labCash.Size = New System.Drawing.Size(180, 46)
        Me.labCash.TabIndex = 460
        Me.labCash.Text = "Pin Number"
        Me.labCash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(271, 28)
        Me.Label3.TabIndex = 459
        Me.Label3.Text = "CASH DRAWER"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctlCash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.btnCashDrawerHelp)
        Me.Controls.Add(Me.btnPrintShiftRegister)
        Me.Controls.Add(Me.btnResetCashDrawer)
        Me.Controls.Add(Me.btnEndShift)
        Me.Controls.Add(Me.btnStartShift)
        Me.Controls.Add(Me.btnWithdraw)
        Me.Controls.Add(Me.btnDeposit)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnPeriod)
        Me.Controls.Add(Me.labCash)
        Me.Controls.Add(Me.Label3)
        Me.Name = "ctlCash"
        Me.Size = New System.Drawing.Size(278, 523)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCashDrawerHelp As System.Windows.Forms.Button
    Friend WithEvents btnPrintShiftRegister As System.Windows.Forms.Button
    Friend WithEvents btnResetCashDrawer As System.Windows.Forms.Button
    Friend WithEvents btnEndShift As System.Windows.Forms.Button
    Friend WithEvents btnStartShift As System.Windows.Forms.Button
    Friend WithEvents btnWithdraw As System.Windows.Forms.Button
    Friend WithEvents btnDeposit As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnPeriod As System.Windows.Forms.Button
    Friend WithEvents labCash As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
