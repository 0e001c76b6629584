<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTransaction
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LabMove = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.labSer = New System.Windows.Forms.Label()
        Me.labDat = New System.Windows.Forms.Label()
        Me.labTrk = New System.Windows.Forms.Label()
        Me.labSig = New System.Windows.Forms.Label()
        Me.labRac = New System.Windows.Forms.Label()
        Me.labTps = New System.Windows.Forms.Label()
        Me.labTxt = New System.Windows.Forms.Label()
        Me.labWtx = New System.Windows.Forms.Label()
        Me.labStx = New System.Windows.Forms.Label()
        Me.labTot = New System.Windows.Forms.Label()
        Me.labCdt = New System.Windows.Forms.Label()
        Me.labCtm = New System.Windows.Forms.Label()
        Me.labPay = New System.Windows.Forms.Label()
        Me.labRfd = New System.Windows.Forms.Label()
        Me.labStatus = New System.Windows.Forms.Label()
        Me.labCon = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Brown
        Me.btnClose.FlatAppearance.BorderSize = 4
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(29, 430)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(275, 54)
        Me.btnClose.TabIndex = 69
        Me.btnClose.Text = "OK"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'LabMove
        '
        Me.LabMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.LabMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMove.ForeColor = System.Drawing.Color.White
        Me.LabMove.Location = New System.Drawing.Point(38, 8)
        Me.LabMove.Name = "LabMove"
        Me.LabMove.Size = New System.Drawing.Size(266, 25)
        Me.LabMove.TabIndex = 89
        Me.LabMove.Text = "TRANSACTION INFO"
        Me.LabMove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(27, 335)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 16)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Cash"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(25, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 16)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(25, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 16)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "Sales Tax"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(25, 267)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 16)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Win Tax"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(25, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 16)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "Bet"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(25, 221)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 16)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Pool"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(25, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Race"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(25, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 16)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Performance"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(25, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Track"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(25, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 16)
        Me.Label20.TabIndex = 70
        Me.Label20.Text = "Serial number"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(25, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 16)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Date"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(27, 356)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 16)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = "Time"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(25, 377)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(122, 16)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Paid"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(27, 396)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 16)
        Me.Label15.TabIndex = 96
        Me.Label15.Text = "Refund"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labSer
        '
        Me.labSer.BackColor = System.Drawing.Color.Transparent
        Me.labSer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSer.ForeColor = System.Drawing.Color.White
        Me.labSer.Location = New System.Drawing.Point(153, 108)
        Me.labSer.Name = "labSer"
        Me.labSer.Size = New System.Drawing.Size(178, 16)
        Me.labSer.TabIndex = 98
        Me.labSer.Text = "Serial"
        Me.labSer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labDat
        '
        Me.labDat.BackColor = System.Drawing.Color.Transparent
        Me.labDat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDat.ForeColor = System.Drawing.Color.White
        Me.labDat.Location = New System.Drawing.Point(153, 130)
        Me.labDat.Name = "labDat"
        Me.labDat.Size = New System.Drawing.Size(122, 16)
        Me.labDat.TabIndex = 100
        Me.labDat.Text = "Date"
        Me.labDat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTrk
        '
        Me.labTrk.BackColor = System.Drawing.Color.Transparent
        Me.labTrk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTrk.ForeColor = System.Drawing.Color.White
        Me.labTrk.Location = New System.Drawing.Point(153, 152)
        Me.labTrk.Name = "labTrk"
        Me.labTrk.Size = New System.Drawing.Size(178, 16)
        Me.labTrk.TabIndex = 101
        Me.labTrk.Text = "Track"
        Me.labTrk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labSig
        '
        Me.labSig.BackColor = System.Drawing.Color.Transparent
        Me.labSig.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSig.ForeColor = System.Drawing.Color.White
        Me.labSig.Location = New System.Drawing.Point(153, 175)
        Me.labSig.Name = "labSig"
        Me.labSig.Size = New System.Drawing.Size(122, 16)
        Me.labSig.TabIndex = 102
        Me.labSig.Text = "Performance"
        Me.labSig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labRac
        '
        Me.labRac.BackColor = System.Drawing.Color.Transparent
        Me.labRac.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRac.ForeColor = System.Drawing.Color.White
        Me.labRac.Location = New System.Drawing.Point(153, 198)
        Me.labRac.Name = "labRac"
        Me.labRac.Size = New System.Drawing.Size(122, 16)
        Me.labRac.TabIndex = 103
        Me.labRac.Text = "Race"
        Me.labRac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTps
        '
        Me.labTps.BackColor = System.Drawing.Color.Transparent
        Me.labTps.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTps.ForeColor = System.Drawing.Color.White
        Me.labTps.Location = New System.Drawing.Point(153, 221)
        Me.labTps.Name = "labTps"
        Me.labTps.Size = New System.Drawing.Size(122, 16)
        Me.labTps.TabIndex = 104
        Me.labTps.Text = "Pool"
        Me.labTps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTxt
        '
        Me.labTxt.BackColor = System.Drawing.Color.Transparent
        Me.labTxt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTxt.ForeColor = System.Drawing.Color.White
        Me.labTxt.Location = New System.Drawing.Point(153, 244)
        Me.labTxt.Name = "labTxt"
        Me.labTxt.Size = New System.Drawing.Size(122, 16)
        Me.labTxt.TabIndex = 105
        Me.labTxt.Text = "Bet"
        Me.labTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labWtx
        '
        Me.labWtx.BackColor = System.Drawing.Color.Transparent
        Me.labWtx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWtx.ForeColor = System.Drawing.Color.White
        Me.labWtx.Location = New System.Drawing.Point(153, 267)
        Me.labWtx.Name = "labWtx"
        Me.labWtx.Size = New System.Drawing.Size(122, 16)
        Me.labWtx.TabIndex = 106
        Me.labWtx.Text = "Win Tax"
        Me.labWtx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labStx
        '
        Me.labStx.BackColor = System.Drawing.Color.Transparent
        Me.labStx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStx.ForeColor = System.Drawing.Color.White
        Me.labStx.Location = New System.Drawing.Point(153, 290)
        Me.labStx.Name = "labStx"
        Me.labStx.Size = New System.Drawing.Size(122, 16)
        Me.labStx.TabIndex = 107
        Me.labStx.Text = "Sales Tax"
        Me.labStx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTot
        '
        Me.labTot.BackColor = System.Drawing.Color.Transparent
        Me.labTot.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTot.ForeColor = System.Drawing.Color.White
        Me.labTot.Location = New System.Drawing.Point(153, 313)
        Me.labTot.Name = "labTot"
        Me.labTot.Size = New System.Drawing.Size(122, 16)
        Me.labTot.TabIndex = 108
        Me.labTot.Text = "Total"
        Me.labTot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labCdt
        '
        Me.labCdt.BackColor = System.Drawing.Color.Transparent
        Me.labCdt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCdt.ForeColor = System.Drawing.Color.White
        Me.labCdt.Location = New System.Drawing.Point(153, 335)
        Me.labCdt.Name = "labCdt"
        Me.labCdt.Size = New System.Drawing.Size(122, 16)
        Me.labCdt.TabIndex = 109
        Me.labCdt.Text = "Cash"
        Me.labCdt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labCtm
        '
        Me.labCtm.BackColor = System.Drawing.Color.Transparent
        Me.labCtm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCtm.ForeColor = System.Drawing.Color.White
        Me.labCtm.Location = New System.Drawing.Point(153, 356)
        Me.labCtm.Name = "labCtm"
        Me.labCtm.Size = New System.Drawing.Size(122, 16)
        Me.labCtm.TabIndex = 110
        Me.labCtm.Text = "Cashed Time"
        Me.labCtm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labPay
        '
        Me.labPay.BackColor = System.Drawing.Color.Transparent
        Me.labPay.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPay.ForeColor = System.Drawing.Color.White
        Me.labPay.Location = New System.Drawing.Point(153, 377)
        Me.labPay.Name = "labPay"
        Me.labPay.Size = New System.Drawing.Size(122, 16)
        Me.labPay.TabIndex = 111
        Me.labPay.Text = "Paid"
        Me.labPay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labRfd
        '
        Me.labRfd.BackColor = System.Drawing.Color.Transparent
        Me.labRfd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRfd.ForeColor = System.Drawing.Color.White
        Me.labRfd.Location = New System.Drawing.Point(153, 396)
        Me.labRfd.Name = "labRfd"
        Me.labRfd.Size = New System.Drawing.Size(122, 16)
        Me.labRfd.TabIndex = 112
        Me.labRfd.Text = "Refund"
        Me.labRfd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labStatus
        '
        Me.labStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.labStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStatus.ForeColor = System.Drawing.Color.White
        Me.labStatus.Location = New System.Drawing.Point(38, 46)
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(266, 25)
        Me.labStatus.TabIndex = 113
        Me.labStatus.Text = "WINNER"
        Me.labStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCon
        '
        Me.labCon.BackColor = System.Drawing.Color.Transparent
        Me.labCon.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCon.ForeColor = System.Drawing.Color.White
        Me.labCon.Location = New System.Drawing.Point(153, 81)
        Me.labCon.Name = "labCon"
        Me.labCon.Size = New System.Drawing.Size(178, 16)
        Me.labCon.TabIndex = 115
        Me.labCon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(25, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 16)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "Condition"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctlTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.labCon)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.labStatus)
        Me.Controls.Add(Me.labRfd)
        Me.Controls.Add(Me.labPay)
        Me.Controls.Add(Me.labCtm)
        Me.Controls.Add(Me.labCdt)
        Me.Controls.Add(Me.labTot)
        Me.Controls.Add(Me.labStx)
        Me.Controls.Add(Me.labWtx)
        Me.Controls.Add(Me.labTxt)
        Me.Controls.Add(Me.labTps)
        Me.Controls.Add(Me.labRac)
        Me.Controls.Add(Me.labSig)
        Me.Controls.Add(Me.labTrk)
        Me.Controls.Add(Me.labDat)
        Me.Controls.Add(Me.labSer)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.LabMove)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label6)
        Me.Name = "ctlTransaction"
        Me.Size = New System.Drawing.Size(334, 523)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents LabMove As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents labSer As System.Windows.Forms.Label
    Friend WithEvents labDat As System.Windows.Forms.Label
    Friend WithEvents labTrk As System.Windows.Forms.Label
    Friend WithEvents labSig As System.Windows.Forms.Label
    Friend WithEvents labRac As System.Windows.Forms.Label
    Friend WithEvents labTps As System.Windows.Forms.Label
    Friend WithEvents labTxt As System.Windows.Forms.Label
    Friend WithEvents labWtx As System.Windows.Forms.Label
    Friend WithEvents labStx As System.Windows.Forms.Label
    Friend WithEvents labTot As System.Windows.Forms.Label
    Friend WithEvents labCdt As System.Windows.Forms.Label
    Friend WithEvents labCtm As System.Windows.Forms.Label
    Friend WithEvents labPay As System.Windows.Forms.Label
    Friend WithEvents labRfd As System.Windows.Forms.Label
    Friend WithEvents labStatus As System.Windows.Forms.Label
    Friend WithEvents labCon As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
