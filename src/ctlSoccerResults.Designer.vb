<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSoccerResults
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
        Me.lstResults = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.btnCloseSoccerResults = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.labMatchResultDate = New System.Windows.Forms.Label
        Me.labCom = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.labMatch = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.labLeagueTitle = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.labDividend = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.labGross = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.labNet = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.labTickets = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.labStatus = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.labBetType = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.labTk2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.labNe2 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.labGr2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.labDv2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.labResults = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.labRe2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstResults
        '
        Me.lstResults.BackColor = System.Drawing.Color.Black
        Me.lstResults.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lstResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResults.ForeColor = System.Drawing.Color.White
        Me.lstResults.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstResults.Location = New System.Drawing.Point(3, 55)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(381, 226)
        Me.lstResults.TabIndex = 571
        Me.lstResults.UseCompatibleStateImageBehavior = False
        Me.lstResults.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 1
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 40
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 150
        '
        'btnCloseSoccerResults
        '
        Me.btnCloseSoccerResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCloseSoccerResults.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCloseSoccerResults.FlatAppearance.BorderSize = 4
        Me.btnCloseSoccerResults.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseSoccerResults.Font = New System.Drawing.Font("Corbel", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseSoccerResults.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCloseSoccerResults.Location = New System.Drawing.Point(559, -3)
        Me.btnCloseSoccerResults.Name = "btnCloseSoccerResults"
        Me.btnCloseSoccerResults.Size = New System.Drawing.Size(30, 27)
        Me.btnCloseSoccerResults.TabIndex = 572
        Me.btnCloseSoccerResults.Text = "X"
        Me.btnCloseSoccerResults.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCloseSoccerResults.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(5, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 19)
        Me.Label1.TabIndex = 574
        Me.Label1.Text = "MATCH RESULTS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labMatchResultDate
        '
        Me.labMatchResultDate.BackColor = System.Drawing.Color.Black
        Me.labMatchResultDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMatchResultDate.ForeColor = System.Drawing.Color.White
        Me.labMatchResultDate.Location = New System.Drawing.Point(155, 17)
        Me.labMatchResultDate.Name = "labMatchResultDate"
        Me.labMatchResultDate.Size = New System.Drawing.Size(120, 17)
        Me.labMatchResultDate.TabIndex = 573
        Me.labMatchResultDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labCom
        '
        Me.labCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCom.ForeColor = System.Drawing.Color.White
        Me.labCom.Location = New System.Drawing.Point(272, 16)
        Me.labCom.Name = "labCom"
        Me.labCom.Size = New System.Drawing.Size(145, 17)
        Me.labCom.TabIndex = 576
        Me.labCom.Text = "com"
        Me.labCom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(422, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 17)
        Me.Label2.TabIndex = 577
        Me.Label2.Text = "COMBINATION"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(479, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 17)
        Me.Label3.TabIndex = 579
        Me.Label3.Text = "MATCH"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labMatch
        '
        Me.labMatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMatch.ForeColor = System.Drawing.Color.White
        Me.labMatch.Location = New System.Drawing.Point(381, 38)
        Me.labMatch.Name = "labMatch"
        Me.labMatch.Size = New System.Drawing.Size(93, 17)
        Me.labMatch.TabIndex = 578
        Me.labMatch.Text = "mtc"
        Me.labMatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(480, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 581
        Me.Label4.Text = "LEAGUE TITLE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labLeagueTitle
        '
        Me.labLeagueTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeagueTitle.ForeColor = System.Drawing.Color.White
        Me.labLeagueTitle.Location = New System.Drawing.Point(382, 72)
        Me.labLeagueTitle.Name = "labLeagueTitle"
        Me.labLeagueTitle.Size = New System.Drawing.Size(93, 17)
        Me.labLeagueTitle.TabIndex = 580
        Me.labLeagueTitle.Text = "lte"
        Me.labLeagueTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(480, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 17)
        Me.Label5.TabIndex = 583
        Me.Label5.Text = "DIVIDEND"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labDividend
        '
        Me.labDividend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDividend.ForeColor = System.Drawing.Color.White
        Me.labDividend.Location = New System.Drawing.Point(382, 106)
        Me.labDividend.Name = "labDividend"
        Me.labDividend.Size = New System.Drawing.Size(93, 17)
        Me.labDividend.TabIndex = 582
        Me.labDividend.Text = "dvn"
        Me.labDividend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gold
        Me.Label6.Location = New System.Drawing.Point(481, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 17)
        Me.Label6.TabIndex = 585
        Me.Label6.Text = "GROSS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labGross
        '
        Me.labGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGross.ForeColor = System.Drawing.Color.White
        Me.labGross.Location = New System.Drawing.Point(383, 123)
        Me.labGross.Name = "labGross"
        Me.labGross.Size = New System.Drawing.Size(93, 17)
        Me.labGross.TabIndex = 584
        Me.labGross.Text = "grs"
        Me.labGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gold
        Me.Label7.Location = New System.Drawing.Point(481, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 17)
        Me.Label7.TabIndex = 587
        Me.Label7.Text = "NET"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labNet
        '
        Me.labNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNet.ForeColor = System.Drawing.Color.White
        Me.labNet.Location = New System.Drawing.Point(383, 140)
        Me.labNet.Name = "labNet"
        Me.labNet.Size = New System.Drawing.Size(93, 17)
        Me.labNet.TabIndex = 586
        Me.labNet.Text = "net"
        Me.labNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gold
        Me.Label8.Location = New System.Drawing.Point(481, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 17)
        Me.Label8.TabIndex = 589
        Me.Label8.Text = "TICKETS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTickets
        '
        Me.labTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTickets.ForeColor = System.Drawing.Color.White
        Me.labTickets.Location = New System.Drawing.Point(383, 157)
        Me.labTickets.Name = "labTickets"
        Me.labTickets.Size = New System.Drawing.Size(93, 17)
        Me.labTickets.TabIndex = 588
        Me.labTickets.Text = "nts"
        Me.labTickets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gold
        Me.Label9.Location = New System.Drawing.Point(481, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 17)
        Me.Label9.TabIndex = 591
        Me.Label9.Text = "STATUS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labStatus
        '
        Me.labStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStatus.ForeColor = System.Drawing.Color.White
        Me.labStatus.Location = New System.Drawing.Point(383, 262)
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(93, 17)
        Me.labStatus.TabIndex = 590
        Me.labStatus.Text = "sts"
        Me.labStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(101, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 17)
        Me.Label10.TabIndex = 592
        Me.Label10.Text = "SCORE A"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(195, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 593
        Me.Label11.Text = "B SCORE"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Silver
        Me.Label12.Location = New System.Drawing.Point(480, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 17)
        Me.Label12.TabIndex = 595
        Me.Label12.Text = "BET TYPE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labBetType
        '
        Me.labBetType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBetType.ForeColor = System.Drawing.Color.White
        Me.labBetType.Location = New System.Drawing.Point(382, 55)
        Me.labBetType.Name = "labBetType"
        Me.labBetType.Size = New System.Drawing.Size(93, 17)
        Me.labBetType.TabIndex = 594
        Me.labBetType.Text = "tps"
        Me.labBetType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Green
        Me.Label15.Location = New System.Drawing.Point(482, 245)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 17)
        Me.Label15.TabIndex = 603
        Me.Label15.Text = "TICKETS2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTk2
        '
        Me.labTk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTk2.ForeColor = System.Drawing.Color.White
        Me.labTk2.Location = New System.Drawing.Point(384, 245)
        Me.labTk2.Name = "labTk2"
        Me.labTk2.Size = New System.Drawing.Size(93, 17)
        Me.labTk2.TabIndex = 602
        Me.labTk2.Text = "tk2"
        Me.labTk2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(482, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 17)
        Me.Label17.TabIndex = 601
        Me.Label17.Text = "NET2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labNe2
        '
        Me.labNe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNe2.ForeColor = System.Drawing.Color.White
        Me.labNe2.Location = New System.Drawing.Point(384, 228)
        Me.labNe2.Name = "labNe2"
        Me.labNe2.Size = New System.Drawing.Size(93, 17)
        Me.labNe2.TabIndex = 600
        Me.labNe2.Text = "ne2"
        Me.labNe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(482, 211)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 17)
        Me.Label19.TabIndex = 599
        Me.Label19.Text = "GROSS2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labGr2
        '
        Me.labGr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGr2.ForeColor = System.Drawing.Color.White
        Me.labGr2.Location = New System.Drawing.Point(384, 211)
        Me.labGr2.Name = "labGr2"
        Me.labGr2.Size = New System.Drawing.Size(93, 17)
        Me.labGr2.TabIndex = 598
        Me.labGr2.Text = "gr2"
        Me.labGr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(481, 194)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 597
        Me.Label21.Text = "DIVIDEND2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labDv2
        '
        Me.labDv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDv2.ForeColor = System.Drawing.Color.White
        Me.labDv2.Location = New System.Drawing.Point(384, 194)
        Me.labDv2.Name = "labDv2"
        Me.labDv2.Size = New System.Drawing.Size(93, 17)
        Me.labDv2.TabIndex = 596
        Me.labDv2.Text = "dv2"
        Me.labDv2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gold
        Me.Label13.Location = New System.Drawing.Point(480, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 17)
        Me.Label13.TabIndex = 605
        Me.Label13.Text = "RESULTS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labResults
        '
        Me.labResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labResults.ForeColor = System.Drawing.Color.White
        Me.labResults.Location = New System.Drawing.Point(382, 89)
        Me.labResults.Name = "labResults"
        Me.labResults.Size = New System.Drawing.Size(93, 17)
        Me.labResults.TabIndex = 604
        Me.labResults.Text = "res"
        Me.labResults.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(482, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 17)
        Me.Label14.TabIndex = 607
        Me.Label14.Text = "RESULTS2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labRe2
        '
        Me.labRe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRe2.ForeColor = System.Drawing.Color.White
        Me.labRe2.Location = New System.Drawing.Point(384, 176)
        Me.labRe2.Name = "labRe2"
        Me.labRe2.Size = New System.Drawing.Size(93, 17)
        Me.labRe2.TabIndex = 606
        Me.labRe2.Text = "re2"
        Me.labRe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctlSoccerResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.labRe2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.labResults)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.labTk2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.labNe2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.labGr2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.labDv2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.labBetType)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.labStatus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.labTickets)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.labNet)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.labGross)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.labDividend)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.labLeagueTitle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labMatch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labCom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labMatchResultDate)
        Me.Controls.Add(Me.btnCloseSoccerResults)
        Me.Controls.Add(Me.lstResults)
        Me.Name = "ctlSoccerResults"
        Me.Size = New System.Drawing.Size(587, 284)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstResults As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCloseSoccerResults As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labMatchResultDate As System.Windows.Forms.Label
    Friend WithEvents labCom As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labMatch As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labLeagueTitle As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents labDividend As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents labGross As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labNet As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents labTickets As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labStatus As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents labBetType As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents labTk2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents labNe2 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents labGr2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents labDv2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents labResults As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents labRe2 As System.Windows.Forms.Label
End Class
