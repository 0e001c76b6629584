<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSoccer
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvSoccer = New System.Windows.Forms.DataGridView
        Me.Label10 = New System.Windows.Forms.Label
        Me.labPoolTotal = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.labKickOffTime = New System.Windows.Forms.Label
        Me.btnP1 = New System.Windows.Forms.Button
        Me.btnP2 = New System.Windows.Forms.Button
        Me.labTeamA = New System.Windows.Forms.Label
        Me.labTeamB = New System.Windows.Forms.Label
        Me.p4 = New System.Windows.Forms.Button
        Me.p5 = New System.Windows.Forms.Button
        Me.p1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnSoccerX = New System.Windows.Forms.Button
        Me.btnSoccerWith = New System.Windows.Forms.Button
        Me.p6 = New System.Windows.Forms.Button
        Me.p7 = New System.Windows.Forms.Button
        Me.p2 = New System.Windows.Forms.Button
        Me.p3 = New System.Windows.Forms.Button
        Me.labMatchDate = New System.Windows.Forms.Label
        Me.labResults = New System.Windows.Forms.Label
        Me.picTeamB = New System.Windows.Forms.PictureBox
        Me.picTeamA = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSoccerResults = New System.Windows.Forms.Button
        CType(Me.dgvSoccer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvSoccer
        '
        Me.dgvSoccer.AllowUserToAddRows = False
        Me.dgvSoccer.AllowUserToDeleteRows = False
        Me.dgvSoccer.AllowUserToResizeColumns = False
        Me.dgvSoccer.AllowUserToResizeRows = False
        Me.dgvSoccer.BackgroundColor = System.Drawing.Color.Black
        Me.dgvSoccer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSoccer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSoccer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSoccer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSoccer.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSoccer.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSoccer.Location = New System.Drawing.Point(3, 62)
        Me.dgvSoccer.MultiSelect = False
        Me.dgvSoccer.Name = "dgvSoccer"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSoccer.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSoccer.RowHeadersVisible = False
        Me.dgvSoccer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvSoccer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSoccer.Size = New System.Drawing.Size(274, 223)
        Me.dgvSoccer.TabIndex = 568
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gold
        Me.Label10.Location = New System.Drawing.Point(21, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 19)
        Me.Label10.TabIndex = 567
        Me.Label10.Text = "POOL"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labPoolTotal
        '
        Me.labPoolTotal.BackColor = System.Drawing.Color.Black
        Me.labPoolTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoolTotal.ForeColor = System.Drawing.Color.White
        Me.labPoolTotal.Location = New System.Drawing.Point(82, 4)
        Me.labPoolTotal.Name = "labPoolTotal"
        Me.labPoolTotal.Size = New System.Drawing.Size(94, 19)
        Me.labPoolTotal.TabIndex = 566
        Me.labPoolTotal.Text = "000,000"
        Me.labPoolTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gold
        Me.Label11.Location = New System.Drawing.Point(-3, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 19)
        Me.Label11.TabIndex = 565
        Me.Label11.Text = "KICK OFF"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labKickOffTime
        '
        Me.labKickOffTime.BackColor = System.Drawing.Color.Black
        Me.labKickOffTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labKickOffTime.ForeColor = System.Drawing.Color.White
        Me.labKickOffTime.Location = New System.Drawing.Point(82, 23)
        Me.labKickOffTime.Name = "labKickOffTime"
        Me.labKickOffTime.Size = New System.Drawing.Size(105, 19)
        Me.labKickOffTime.TabIndex = 564
        Me.labKickOffTime.Text = "00:00"
        Me.labKickOffTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnP1
        '
        Me.btnP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnP1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnP1.FlatAppearance.BorderSize = 4
        Me.btnP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP1.ForeColor = System.Drawing.Color.White
        Me.btnP1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnP1.Location = New System.Drawing.Point(181, -1)
        Me.btnP1.Name = "btnP1"
        Me.btnP1.Size = New System.Drawing.Size(70, 29)
        Me.btnP1.TabIndex = 563
        Me.btnP1.Tag = "4"
        Me.btnP1.Text = "POOL 1"
        Me.btnP1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnP1.UseVisualStyleBackColor = False
        Me.btnP1.Visible = False
        '
        'btnP2
        '
        Me.btnP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnP2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnP2.FlatAppearance.BorderSize = 4
        Me.btnP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP2.ForeColor = System.Drawing.Color.White
        Me.btnP2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnP2.Location = New System.Drawing.Point(252, -1)
        Me.btnP2.Name = "btnP2"
        Me.btnP2.Size = New System.Drawing.Size(70, 29)
        Me.btnP2.TabIndex = 562
        Me.btnP2.Tag = "4"
        Me.btnP2.Text = "POOL 2"
        Me.btnP2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnP2.UseVisualStyleBackColor = False
        Me.btnP2.Visible = False
        '
        'labTeamA
        '
        Me.labTeamA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamA.ForeColor = System.Drawing.Color.Gold
        Me.labTeamA.Location = New System.Drawing.Point(283, 86)
        Me.labTeamA.Name = "labTeamA"
        Me.labTeamA.Size = New System.Drawing.Size(150, 20)
        Me.labTeamA.TabIndex = 561
        Me.labTeamA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labTeamB
        '
        Me.labTeamB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamB.ForeColor = System.Drawing.Color.Gold
        Me.labTeamB.Location = New System.Drawing.Point(434, 86)
        Me.labTeamB.Name = "labTeamB"
        Me.labTeamB.Size = New System.Drawing.Size(150, 20)
        Me.labTeamB.TabIndex = 560
        Me.labTeamB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p4.FlatAppearance.BorderSize = 4
        Me.p4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p4.ForeColor = System.Drawing.Color.White
        Me.p4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p4.Location = New System.Drawing.Point(389, 239)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(89, 41)
        Me.p4.TabIndex = 558
        Me.p4.Tag = "4"
        Me.p4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p4.UseVisualStyleBackColor = False
        '
        'p5
        '
        Me.p5.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p5.FlatAppearance.BorderSize = 4
        Me.p5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p5.ForeColor = System.Drawing.Color.White
        Me.p5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p5.Location = New System.Drawing.Point(434, 155)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(150, 41)
        Me.p5.TabIndex = 557
        Me.p5.Tag = "5"
        Me.p5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p5.UseVisualStyleBackColor = False
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p1.FlatAppearance.BorderSize = 4
        Me.p1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1.ForeColor = System.Drawing.Color.White
        Me.p1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p1.Location = New System.Drawing.Point(283, 155)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(150, 41)
        Me.p1.TabIndex = 556
        Me.p1.Tag = "1"
        Me.p1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(402, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.TabIndex = 553
        Me.Label6.Text = "TEAMS"
        '
        'btnSoccerX
        '
        Me.btnSoccerX.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSoccerX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSoccerX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSoccerX.FlatAppearance.BorderSize = 4
        Me.btnSoccerX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoccerX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoccerX.ForeColor = System.Drawing.Color.White
        Me.btnSoccerX.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSoccerX.Location = New System.Drawing.Point(434, 111)
        Me.btnSoccerX.Name = "btnSoccerX"
        Me.btnSoccerX.Size = New System.Drawing.Size(150, 43)
        Me.btnSoccerX.TabIndex = 550
        Me.btnSoccerX.Tag = "4"
        Me.btnSoccerX.Text = "CLEAR"
        Me.btnSoccerX.UseVisualStyleBackColor = False
        '
        'btnSoccerWith
        '
        Me.btnSoccerWith.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSoccerWith.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSoccerWith.FlatAppearance.BorderSize = 4
        Me.btnSoccerWith.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoccerWith.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoccerWith.ForeColor = System.Drawing.Color.Green
        Me.btnSoccerWith.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSoccerWith.Location = New System.Drawing.Point(283, 111)
        Me.btnSoccerWith.Name = "btnSoccerWith"
        Me.btnSoccerWith.Size = New System.Drawing.Size(150, 43)
        Me.btnSoccerWith.TabIndex = 549
        Me.btnSoccerWith.Tag = "4"
        Me.btnSoccerWith.Text = "NEXT LEG"
        Me.btnSoccerWith.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSoccerWith.UseVisualStyleBackColor = False
        '
        'p6
        '
        Me.p6.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p6.FlatAppearance.BorderSize = 4
        Me.p6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p6.ForeColor = System.Drawing.Color.White
        Me.p6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p6.Location = New System.Drawing.Point(434, 197)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(150, 41)
        Me.p6.TabIndex = 548
        Me.p6.Tag = "6"
        Me.p6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p6.UseVisualStyleBackColor = False
        '
        'p7
        '
        Me.p7.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p7.FlatAppearance.BorderSize = 4
        Me.p7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p7.ForeColor = System.Drawing.Color.White
        Me.p7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p7.Location = New System.Drawing.Point(479, 239)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(105, 41)
        Me.p7.TabIndex = 547
        Me.p7.Tag = "7"
        Me.p7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p7.UseVisualStyleBackColor = False
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p2.FlatAppearance.BorderSize = 4
        Me.p2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p2.ForeColor = System.Drawing.Color.White
        Me.p2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p2.Location = New System.Drawing.Point(283, 197)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(150, 41)
        Me.p2.TabIndex = 546
        Me.p2.Tag = "2"
        Me.p2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p2.UseVisualStyleBackColor = False
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.p3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.p3.FlatAppearance.BorderSize = 4
        Me.p3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p3.ForeColor = System.Drawing.Color.White
        Me.p3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p3.Location = New System.Drawing.Point(283, 239)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(105, 41)
        Me.p3.TabIndex = 545
        Me.p3.Tag = "3"
        Me.p3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.p3.UseVisualStyleBackColor = False
        '
        'labMatchDate
        '
        Me.labMatchDate.BackColor = System.Drawing.Color.Black
        Me.labMatchDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMatchDate.ForeColor = System.Drawing.Color.White
        Me.labMatchDate.Location = New System.Drawing.Point(82, 42)
        Me.labMatchDate.Name = "labMatchDate"
        Me.labMatchDate.Size = New System.Drawing.Size(105, 17)
        Me.labMatchDate.TabIndex = 569
        Me.labMatchDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labResults
        '
        Me.labResults.BackColor = System.Drawing.Color.Black
        Me.labResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labResults.ForeColor = System.Drawing.Color.Brown
        Me.labResults.Location = New System.Drawing.Point(329, 10)
        Me.labResults.Name = "labResults"
        Me.labResults.Size = New System.Drawing.Size(252, 19)
        Me.labResults.TabIndex = 570
        Me.labResults.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picTeamB
        '
        Me.picTeamB.Location = New System.Drawing.Point(472, 45)
        Me.picTeamB.Name = "picTeamB"
        Me.picTeamB.Size = New System.Drawing.Size(74, 36)
        Me.picTeamB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamB.TabIndex = 555
        Me.picTeamB.TabStop = False
        '
        'picTeamA
        '
        Me.picTeamA.ErrorImage = Nothing
        Me.picTeamA.Location = New System.Drawing.Point(324, 45)
        Me.picTeamA.Name = "picTeamA"
        Me.picTeamA.Size = New System.Drawing.Size(74, 36)
        Me.picTeamA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamA.TabIndex = 554
        Me.picTeamA.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(3, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 19)
        Me.Label1.TabIndex = 571
        Me.Label1.Text = "MATCH"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSoccerResults
        '
        Me.btnSoccerResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSoccerResults.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSoccerResults.FlatAppearance.BorderSize = 4
        Me.btnSoccerResults.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoccerResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoccerResults.ForeColor = System.Drawing.Color.White
        Me.btnSoccerResults.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSoccerResults.Location = New System.Drawing.Point(181, 31)
        Me.btnSoccerResults.Name = "btnSoccerResults"
        Me.btnSoccerResults.Size = New System.Drawing.Size(80, 29)
        Me.btnSoccerResults.TabIndex = 572
        Me.btnSoccerResults.Tag = "4"
        Me.btnSoccerResults.Text = "RESULTS"
        Me.btnSoccerResults.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSoccerResults.UseVisualStyleBackColor = False
        '
        'ctlSoccer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.btnSoccerResults)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labResults)
        Me.Controls.Add(Me.labMatchDate)
        Me.Controls.Add(Me.dgvSoccer)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.labPoolTotal)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.labKickOffTime)
        Me.Controls.Add(Me.btnP1)
        Me.Controls.Add(Me.btnP2)
        Me.Controls.Add(Me.labTeamA)
        Me.Controls.Add(Me.labTeamB)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p5)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.picTeamB)
        Me.Controls.Add(Me.picTeamA)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSoccerX)
        Me.Controls.Add(Me.btnSoccerWith)
        Me.Controls.Add(Me.p6)
        Me.Controls.Add(Me.p7)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p3)
        Me.Name = "ctlSoccer"
        Me.Size = New System.Drawing.Size(587, 284)
        CType(Me.dgvSoccer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvSoccer As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents labPoolTotal As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents labKickOffTime As System.Windows.Forms.Label
    Friend WithEvents btnP1 As System.Windows.Forms.Button
    Friend WithEvents btnP2 As System.Windows.Forms.Button
    Friend WithEvents labTeamA As System.Windows.Forms.Label
    Friend WithEvents labTeamB As System.Windows.Forms.Label
    Friend WithEvents p4 As System.Windows.Forms.Button
    Friend WithEvents p5 As System.Windows.Forms.Button
    Friend WithEvents p1 As System.Windows.Forms.Button
    Friend WithEvents picTeamB As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamA As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSoccerX As System.Windows.Forms.Button
    Friend WithEvents btnSoccerWith As System.Windows.Forms.Button
    Friend WithEvents p6 As System.Windows.Forms.Button
    Friend WithEvents p7 As System.Windows.Forms.Button
    Friend WithEvents p2 As System.Windows.Forms.Button
    Friend WithEvents p3 As System.Windows.Forms.Button
    Friend WithEvents labMatchDate As System.Windows.Forms.Label
    Friend WithEvents labResults As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSoccerResults As System.Windows.Forms.Button

End Class
