<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTicket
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
        Me.T9 = New System.Windows.Forms.TextBox
        Me.btnTestReciept = New System.Windows.Forms.Button
        Me.btnTestTicket = New System.Windows.Forms.Button
        Me.T12 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabMove = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T0 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSerialNumber = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.Color.White
        Me.T9.Location = New System.Drawing.Point(147, 484)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(176, 15)
        Me.T9.TabIndex = 93
        Me.T9.Tag = "9"
        '
        'btnTestReciept
        '
        Me.btnTestReciept.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnTestReciept.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnTestReciept.FlatAppearance.BorderSize = 4
        Me.btnTestReciept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestReciept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestReciept.ForeColor = System.Drawing.Color.White
        Me.btnTestReciept.Location = New System.Drawing.Point(13, 77)
        Me.btnTestReciept.Name = "btnTestReciept"
        Me.btnTestReciept.Size = New System.Drawing.Size(155, 48)
        Me.btnTestReciept.TabIndex = 90
        Me.btnTestReciept.Text = "TEST RECIEPT"
        Me.btnTestReciept.UseVisualStyleBackColor = False
        '
        'btnTestTicket
        '
        Me.btnTestTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnTestTicket.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnTestTicket.FlatAppearance.BorderSize = 4
        Me.btnTestTicket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestTicket.ForeColor = System.Drawing.Color.White
        Me.btnTestTicket.Location = New System.Drawing.Point(174, 77)
        Me.btnTestTicket.Name = "btnTestTicket"
        Me.btnTestTicket.Size = New System.Drawing.Size(149, 48)
        Me.btnTestTicket.TabIndex = 69
        Me.btnTestTicket.Text = "TEST TICKET"
        Me.btnTestTicket.UseVisualStyleBackColor = False
        '
        'T12
        '
        Me.T12.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.Color.White
        Me.T12.Location = New System.Drawing.Point(147, 205)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(176, 15)
        Me.T12.TabIndex = 91
        Me.T12.Tag = "12"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(8, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 16)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "Logo Size"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabMove
        '
        Me.LabMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.LabMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMove.ForeColor = System.Drawing.Color.White
        Me.LabMove.Location = New System.Drawing.Point(33, 10)
        Me.LabMove.Name = "LabMove"
        Me.LabMove.Size = New System.Drawing.Size(266, 25)
        Me.LabMove.TabIndex = 89
        Me.LabMove.Text = "Edit Ticket Information"
        Me.LabMove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(10, 486)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 16)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Ticket Row 9 Text"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.Color.White
        Me.T8.Location = New System.Drawing.Point(147, 456)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(176, 15)
        Me.T8.TabIndex = 86
        Me.T8.Tag = "8"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 459)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 16)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Ticket Row 8 Text"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.Color.White
        Me.T7.Location = New System.Drawing.Point(147, 428)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(176, 15)
        Me.T7.TabIndex = 84
        Me.T7.Tag = "7"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 431)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 16)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "Ticket Row 7 Text"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.Color.White
        Me.T6.Location = New System.Drawing.Point(147, 400)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(176, 15)
        Me.T6.TabIndex = 82
        Me.T6.Tag = "6"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 403)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 16)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Ticket Row 6 Text"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.Color.White
        Me.T5.Location = New System.Drawing.Point(147, 372)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(176, 15)
        Me.T5.TabIndex = 80
        Me.T5.Tag = "5"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(8, 375)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 16)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "Ticket Row 5 Text"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.Color.White
        Me.T4.Location = New System.Drawing.Point(147, 344)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(176, 15)
        Me.T4.TabIndex = 78
        Me.T4.Tag = "4"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(8, 347)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 16)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Ticket Row 4 Text"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.Color.White
        Me.T3.Location = New System.Drawing.Point(147, 316)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(176, 15)
        Me.T3.TabIndex = 76
        Me.T3.Tag = "3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(8, 319)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Ticket Row 3 Text"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.Color.White
        Me.T2.Location = New System.Drawing.Point(147, 288)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(176, 15)
        Me.T2.TabIndex = 74
        Me.T2.Tag = "2"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 16)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Ticket Row 2 Text"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.Color.White
        Me.T1.Location = New System.Drawing.Point(147, 260)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(176, 15)
        Me.T1.TabIndex = 72
        Me.T1.Tag = "1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 263)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Ticket Row 1 Text"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T10
        '
        Me.T10.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.Color.White
        Me.T10.Location = New System.Drawing.Point(147, 149)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(176, 15)
        Me.T10.TabIndex = 71
        Me.T10.Tag = "10"
        '
        'T11
        '
        Me.T11.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.Color.White
        Me.T11.Location = New System.Drawing.Point(147, 176)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(176, 15)
        Me.T11.TabIndex = 67
        Me.T11.Tag = "11"
        '
        'T0
        '
        Me.T0.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.Color.White
        Me.T0.Location = New System.Drawing.Point(147, 233)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(176, 15)
        Me.T0.TabIndex = 65
        Me.T0.Tag = "0"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(8, 177)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 16)
        Me.Label20.TabIndex = 70
        Me.Label20.Text = "Logo File"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 16)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Ticket Row 0 Text"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 16)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Ticket Printer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.txtSerialNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerialNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialNumber.ForeColor = System.Drawing.Color.White
        Me.txtSerialNumber.Location = New System.Drawing.Point(15, 49)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(176, 15)
        Me.txtSerialNumber.TabIndex = 94
        Me.txtSerialNumber.Tag = "11"
        Me.txtSerialNumber.Text = "OT96AA07C13151E400"
        '
        'ctlTicket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.btnTestReciept)
        Me.Controls.Add(Me.btnTestTicket)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LabMove)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Name = "ctlTicket"
        Me.Size = New System.Drawing.Size(334, 523)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents btnTestReciept As System.Windows.Forms.Button
    Friend WithEvents btnTestTicket As System.Windows.Forms.Button
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabMove As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents T0 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox

End Class
