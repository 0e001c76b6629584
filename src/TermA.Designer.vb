Partial Class TermA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TermA))
        Me.txtTicket = New System.Windows.Forms.TextBox()
        Me.labCrc = New System.Windows.Forms.Label()
        Me.labCurrentRace = New System.Windows.Forms.Label()
        Me.labRac = New System.Windows.Forms.Label()
        Me.labTrack = New System.Windows.Forms.Label()
        Me.labEventDate = New System.Windows.Forms.Label()
        Me.labBalance = New System.Windows.Forms.Label()
        Me.labCashOpen = New System.Windows.Forms.Label()
        Me.labCashCurr = New System.Windows.Forms.Label()
        Me.labCashDiff = New System.Windows.Forms.Label()
        Me.labCO = New System.Windows.Forms.Label()
        Me.labCC = New System.Windows.Forms.Label()
        Me.bP1 = New System.Windows.Forms.Button()
        Me.bP2 = New System.Windows.Forms.Button()
        Me.bP4 = New System.Windows.Forms.Button()
        Me.bP3 = New System.Windows.Forms.Button()
        Me.bP7 = New System.Windows.Forms.Button()
        Me.bP6 = New System.Windows.Forms.Button()
        Me.bP5 = New System.Windows.Forms.Button()
        Me.bP8 = New System.Windows.Forms.Button()
        Me.bP14 = New System.Windows.Forms.Button()
        Me.bP13 = New System.Windows.Forms.Button()
        Me.bP12 = New System.Windows.Forms.Button()
        Me.bP11 = New System.Windows.Forms.Button()
        Me.bP10 = New System.Windows.Forms.Button()
        Me.bP9 = New System.Windows.Forms.Button()
        Me.bRace25 = New System.Windows.Forms.Button()
        Me.bRace20 = New System.Windows.Forms.Button()
        Me.bRace24 = New System.Windows.Forms.Button()
        Me.bRace19 = New System.Windows.Forms.Button()
        Me.bRace18 = New System.Windows.Forms.Button()
        Me.bRace23 = New System.Windows.Forms.Button()
        Me.bRace17 = New System.Windows.Forms.Button()
        Me.bRace22 = New System.Windows.Forms.Button()
        Me.bRace16 = New System.Windows.Forms.Button()
        Me.bRace15 = New System.Windows.Forms.Button()
        Me.bRace21 = New System.Windows.Forms.Button()
        Me.bRace14 = New System.Windows.Forms.Button()
        Me.bRace13 = New System.Windows.Forms.Button()
        Me.bRace12 = New System.Windows.Forms.Button()
        Me.bRace11 = New System.Windows.Forms.Button()
        Me.bRace10 = New System.Windows.Forms.Button()
        Me.bRace9 = New System.Windows.Forms.Button()
        Me.bRace8 = New System.Windows.Forms.Button()
        Me.bRace7 = New System.Windows.Forms.Button()
        Me.bRace6 = New System.Windows.Forms.Button()
        Me.bRace5 = New System.Windows.Forms.Button()
        Me.bRace4 = New System.Windows.Forms.Button()
        Me.bRace3 = New System.Windows.Forms.Button()
        Me.bRace2 = New System.Windows.Forms.Button()
        Me.bRace1 = New System.Windows.Forms.Button()
        Me.bT1 = New System.Windows.Forms.Button()
        Me.bT7 = New System.Windows.Forms.Button()
        Me.bT6 = New System.Windows.Forms.Button()
        Me.bT5 = New System.Windows.Forms.Button()
        Me.bT4 = New System.Windows.Forms.Button()
        Me.bT3 = New System.Windows.Forms.Button()
        Me.bT2 = New System.Windows.Forms.Button()
        Me.bT14 = New System.Windows.Forms.Button()
        Me.bT13 = New System.Windows.Forms.Button()
        Me.bT12 = New System.Windows.Forms.Button()
        Me.bT11 = New System.Windows.Forms.Button()
        Me.bT10 = New System.Windows.Forms.Button()
        Me.bT9 = New System.Windows.Forms.Button()
        Me.bT8 = New System.Windows.Forms.Button()
        Me.bT16 = New System.Windows.Forms.Button()
        Me.bT15 = New System.Windows.Forms.Button()
        Me.bP16 = New System.Windows.Forms.Button()
        Me.bP15 = New System.Windows.Forms.Button()
        Me.bT20 = New System.Windows.Forms.Button()
        Me.bT19 = New System.Windows.Forms.Button()
        Me.bT18 = New System.Windows.Forms.Button()
        Me.bT17 = New System.Windows.Forms.Button()
        Me.bP20 = New System.Windows.Forms.Button()
        Me.bP19 = New System.Windows.Forms.Button()
        Me.bP18 = New System.Windows.Forms.Button()
        Me.bP17 = New System.Windows.Forms.Button()
        Me.GDtimerA = New System.Windows.Forms.Timer(Me.components)
        Me.labPtm = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bT34 = New System.Windows.Forms.Button()
        Me.bT27 = New System.Windows.Forms.Button()
        Me.bT33 = New System.Windows.Forms.Button()
        Me.bT26 = New System.Windows.Forms.Button()
        Me.bT32 = New System.Windows.Forms.Button()
        Me.bT21 = New System.Windows.Forms.Button()
        Me.bT25 = New System.Windows.Forms.Button()
        Me.bT24 = New System.Windows.Forms.Button()
        Me.bT23 = New System.Windows.Forms.Button()
        Me.bT22 = New System.Windows.Forms.Button()
        Me.bT31 = New System.Windows.Forms.Button()
        Me.bT30 = New System.Windows.Forms.Button()
        Me.bT29 = New System.Windows.Forms.Button()
        Me.bT28 = New System.Windows.Forms.Button()
        Me.bT36 = New System.Windows.Forms.Button()
        Me.bT35 = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.labAmt = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnCancelLastBet = New System.Windows.Forms.Button()
        Me.btnVoucher = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnStatform = New System.Windows.Forms.Button()
        Me.btnReg = New System.Windows.Forms.Button()
        Me.btnXText = New System.Windows.Forms.Button()
        Me.btnSoccerSlip = New System.Windows.Forms.Button()
        Me.labBalanceATG = New System.Windows.Forms.Label()
        Me.labMTP = New System.Windows.Forms.Label()
        Me.btnSport5 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.d10 = New System.Windows.Forms.Button()
        Me.d11 = New System.Windows.Forms.Button()
        Me.d12 = New System.Windows.Forms.Button()
        Me.btnBackupBet = New System.Windows.Forms.Button()
        Me.LabRace = New System.Windows.Forms.Label()
        Me.labLegs = New System.Windows.Forms.Label()
        Me.lstPoolTotals = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.T4 = New System.Windows.Forms.Button()
        Me.T1 = New System.Windows.Forms.Button()
        Me.bPlus = New System.Windows.Forms.Button()
        Me.b40 = New System.Windows.Forms.Button()
        Me.b39 = New System.Windows.Forms.Button()
        Me.b38 = New System.Windows.Forms.Button()
        Me.b37 = New System.Windows.Forms.Button()
        Me.b33 = New System.Windows.Forms.Button()
        Me.b32 = New System.Windows.Forms.Button()
        Me.b31 = New System.Windows.Forms.Button()
        Me.b35 = New System.Windows.Forms.Button()
        Me.labBetText = New System.Windows.Forms.Label()
        Me.b36 = New System.Windows.Forms.Button()
        Me.b34 = New System.Windows.Forms.Button()
        Me.b30 = New System.Windows.Forms.Button()
        Me.b29 = New System.Windows.Forms.Button()
        Me.b28 = New System.Windows.Forms.Button()
        Me.b27 = New System.Windows.Forms.Button()
        Me.b26 = New System.Windows.Forms.Button()
        Me.b25 = New System.Windows.Forms.Button()
        Me.b24 = New System.Windows.Forms.Button()
        Me.b23 = New System.Windows.Forms.Button()
        Me.b22 = New System.Windows.Forms.Button()
        Me.b21 = New System.Windows.Forms.Button()
        Me.b20 = New System.Windows.Forms.Button()
        Me.b19 = New System.Windows.Forms.Button()
        Me.b18 = New System.Windows.Forms.Button()
        Me.b17 = New System.Windows.Forms.Button()
        Me.b16 = New System.Windows.Forms.Button()
        Me.b15 = New System.Windows.Forms.Button()
        Me.b14 = New System.Windows.Forms.Button()
        Me.b13 = New System.Windows.Forms.Button()
        Me.b12 = New System.Windows.Forms.Button()
        Me.b11 = New System.Windows.Forms.Button()
        Me.b10 = New System.Windows.Forms.Button()
        Me.b9 = New System.Windows.Forms.Button()
        Me.b8 = New System.Windows.Forms.Button()
        Me.b7 = New System.Windows.Forms.Button()
        Me.b6 = New System.Windows.Forms.Button()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b4 = New System.Windows.Forms.Button()
        Me.b3 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.b1 = New System.Windows.Forms.Button()
        Me.d1 = New System.Windows.Forms.Button()
        Me.d2 = New System.Windows.Forms.Button()
        Me.d3 = New System.Windows.Forms.Button()
        Me.d4 = New System.Windows.Forms.Button()
        Me.d5 = New System.Windows.Forms.Button()
        Me.d6 = New System.Windows.Forms.Button()
        Me.d7 = New System.Windows.Forms.Button()
        Me.d8 = New System.Windows.Forms.Button()
        Me.d9 = New System.Windows.Forms.Button()
        Me.labRunner = New System.Windows.Forms.Label()
        Me.lab1 = New System.Windows.Forms.Label()
        Me.labPots = New System.Windows.Forms.Label()
        Me.labMinUnit = New System.Windows.Forms.Label()
        Me.labMinBet = New System.Windows.Forms.Label()
        Me.b41 = New System.Windows.Forms.Button()
        Me.T2 = New System.Windows.Forms.Button()
        Me.grpCashDrawer = New System.Windows.Forms.GroupBox()
        Me.lstMarkReader = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.T5 = New System.Windows.Forms.Button()
        Me.T3 = New System.Windows.Forms.Button()
        Me.btnAllData = New System.Windows.Forms.Button()
        Me.bX5 = New System.Windows.Forms.Button()
        Me.bX4 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.bX3 = New System.Windows.Forms.Button()
        Me.bX2 = New System.Windows.Forms.Button()
        Me.bX1 = New System.Windows.Forms.Button()
        Me.btnSport4 = New System.Windows.Forms.Button()
        Me.btnSport3 = New System.Windows.Forms.Button()
        Me.btnSport2 = New System.Windows.Forms.Button()
        Me.btnSport1 = New System.Windows.Forms.Button()
        Me.btnSig2 = New System.Windows.Forms.Button()
        Me.btnSig1 = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.bX6 = New System.Windows.Forms.Button()
        Me.btnTicket = New System.Windows.Forms.Button()
        Me.btnCash = New System.Windows.Forms.Button()
        Me.btnScratch = New System.Windows.Forms.Button()
        Me.btnPotsMode = New System.Windows.Forms.Button()
        Me.btnToolTip = New System.Windows.Forms.Button()
        Me.btnTech = New System.Windows.Forms.Button()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NetResize1 = New Softgroup.NetResize.NetResize(Me.components)
        Me.grpCashDrawer.SuspendLayout()
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTicket
        '
        resources.ApplyResources(Me.txtTicket, "txtTicket")
        Me.txtTicket.BackColor = System.Drawing.Color.Black
        Me.txtTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTicket.ForeColor = System.Drawing.Color.White
        Me.txtTicket.Name = "txtTicket"
        Me.ToolTip1.SetToolTip(Me.txtTicket, resources.GetString("txtTicket.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.txtTicket, resources.GetString("txtTicket.ToolTip1"))
        '
        'labCrc
        '
        resources.ApplyResources(Me.labCrc, "labCrc")
        Me.labCrc.BackColor = System.Drawing.Color.Black
        Me.labCrc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labCrc.ForeColor = System.Drawing.Color.White
        Me.labCrc.Name = "labCrc"
        Me.ToolTip1.SetToolTip(Me.labCrc, resources.GetString("labCrc.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCrc, resources.GetString("labCrc.ToolTip1"))
        '
        'labCurrentRace
        '
        resources.ApplyResources(Me.labCurrentRace, "labCurrentRace")
        Me.labCurrentRace.BackColor = System.Drawing.Color.Black
        Me.labCurrentRace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labCurrentRace.ForeColor = System.Drawing.Color.DarkGreen
        Me.labCurrentRace.Name = "labCurrentRace"
        Me.ToolTip1.SetToolTip(Me.labCurrentRace, resources.GetString("labCurrentRace.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCurrentRace, resources.GetString("labCurrentRace.ToolTip1"))
        '
        'labRac
        '
        resources.ApplyResources(Me.labRac, "labRac")
        Me.labRac.BackColor = System.Drawing.Color.Black
        Me.labRac.CausesValidation = False
        Me.labRac.ForeColor = System.Drawing.Color.White
        Me.labRac.Name = "labRac"
        Me.ToolTip1.SetToolTip(Me.labRac, resources.GetString("labRac.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labRac, resources.GetString("labRac.ToolTip1"))
        '
        'labTrack
        '
        resources.ApplyResources(Me.labTrack, "labTrack")
        Me.labTrack.BackColor = System.Drawing.Color.Black
        Me.labTrack.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labTrack.ForeColor = System.Drawing.Color.White
        Me.labTrack.Name = "labTrack"
        Me.ToolTip1.SetToolTip(Me.labTrack, resources.GetString("labTrack.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labTrack, resources.GetString("labTrack.ToolTip1"))
        '
        'labEventDate
        '
        resources.ApplyResources(Me.labEventDate, "labEventDate")
        Me.labEventDate.BackColor = System.Drawing.Color.Black
        Me.labEventDate.ForeColor = System.Drawing.Color.White
        Me.labEventDate.Name = "labEventDate"
        Me.ToolTip1.SetToolTip(Me.labEventDate, resources.GetString("labEventDate.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labEventDate, resources.GetString("labEventDate.ToolTip1"))
        '
        'labBalance
        '
        resources.ApplyResources(Me.labBalance, "labBalance")
        Me.labBalance.BackColor = System.Drawing.Color.Black
        Me.labBalance.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labBalance.ForeColor = System.Drawing.Color.White
        Me.labBalance.Name = "labBalance"
        Me.ToolTip1.SetToolTip(Me.labBalance, resources.GetString("labBalance.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labBalance, resources.GetString("labBalance.ToolTip1"))
        '
        'labCashOpen
        '
        resources.ApplyResources(Me.labCashOpen, "labCashOpen")
        Me.labCashOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.labCashOpen.ForeColor = System.Drawing.Color.White
        Me.labCashOpen.Name = "labCashOpen"
        Me.ToolTip1.SetToolTip(Me.labCashOpen, resources.GetString("labCashOpen.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCashOpen, resources.GetString("labCashOpen.ToolTip1"))
        '
        'labCashCurr
        '
        resources.ApplyResources(Me.labCashCurr, "labCashCurr")
        Me.labCashCurr.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.labCashCurr.ForeColor = System.Drawing.Color.White
        Me.labCashCurr.Name = "labCashCurr"
        Me.ToolTip1.SetToolTip(Me.labCashCurr, resources.GetString("labCashCurr.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCashCurr, resources.GetString("labCashCurr.ToolTip1"))
        '
        'labCashDiff
        '
        resources.ApplyResources(Me.labCashDiff, "labCashDiff")
        Me.labCashDiff.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.labCashDiff.ForeColor = System.Drawing.Color.White
        Me.labCashDiff.Name = "labCashDiff"
        Me.ToolTip1.SetToolTip(Me.labCashDiff, resources.GetString("labCashDiff.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCashDiff, resources.GetString("labCashDiff.ToolTip1"))
        '
        'labCO
        '
        resources.ApplyResources(Me.labCO, "labCO")
        Me.labCO.BackColor = System.Drawing.Color.Transparent
        Me.labCO.ForeColor = System.Drawing.Color.White
        Me.labCO.Name = "labCO"
        Me.ToolTip1.SetToolTip(Me.labCO, resources.GetString("labCO.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCO, resources.GetString("labCO.ToolTip1"))
        '
        'labCC
        '
        resources.ApplyResources(Me.labCC, "labCC")
        Me.labCC.BackColor = System.Drawing.Color.Transparent
        Me.labCC.ForeColor = System.Drawing.Color.White
        Me.labCC.Name = "labCC"
        Me.ToolTip1.SetToolTip(Me.labCC, resources.GetString("labCC.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labCC, resources.GetString("labCC.ToolTip1"))
        '
        'bP1
        '
        resources.ApplyResources(Me.bP1, "bP1")
        Me.bP1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP1.ForeColor = System.Drawing.Color.Black
        Me.bP1.Name = "bP1"
        Me.bP1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.bP1, resources.GetString("bP1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP1, resources.GetString("bP1.ToolTip1"))
        '
        'bP2
        '
        resources.ApplyResources(Me.bP2, "bP2")
        Me.bP2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP2.ForeColor = System.Drawing.Color.Black
        Me.bP2.Name = "bP2"
        Me.bP2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.bP2, resources.GetString("bP2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP2, resources.GetString("bP2.ToolTip1"))
        '
        'bP4
        '
        resources.ApplyResources(Me.bP4, "bP4")
        Me.bP4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP4.ForeColor = System.Drawing.Color.Black
        Me.bP4.Name = "bP4"
        Me.bP4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.bP4, resources.GetString("bP4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP4, resources.GetString("bP4.ToolTip1"))
        '
        'bP3
        '
        resources.ApplyResources(Me.bP3, "bP3")
        Me.bP3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP3.ForeColor = System.Drawing.Color.Black
        Me.bP3.Name = "bP3"
        Me.bP3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.bP3, resources.GetString("bP3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP3, resources.GetString("bP3.ToolTip1"))
        '
        'bP7
        '
        resources.ApplyResources(Me.bP7, "bP7")
        Me.bP7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP7.ForeColor = System.Drawing.Color.Black
        Me.bP7.Name = "bP7"
        Me.bP7.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.bP7, resources.GetString("bP7.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP7, resources.GetString("bP7.ToolTip1"))
        '
        'bP6
        '
        resources.ApplyResources(Me.bP6, "bP6")
        Me.bP6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP6.ForeColor = System.Drawing.Color.Black
        Me.bP6.Name = "bP6"
        Me.bP6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.bP6, resources.GetString("bP6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP6, resources.GetString("bP6.ToolTip1"))
        '
        'bP5
        '
        resources.ApplyResources(Me.bP5, "bP5")
        Me.bP5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP5.ForeColor = System.Drawing.Color.Black
        Me.bP5.Name = "bP5"
        Me.bP5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.bP5, resources.GetString("bP5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP5, resources.GetString("bP5.ToolTip1"))
        '
        'bP8
        '
        resources.ApplyResources(Me.bP8, "bP8")
        Me.bP8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP8.ForeColor = System.Drawing.Color.Black
        Me.bP8.Name = "bP8"
        Me.bP8.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.bP8, resources.GetString("bP8.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP8, resources.GetString("bP8.ToolTip1"))
        '
        'bP14
        '
        resources.ApplyResources(Me.bP14, "bP14")
        Me.bP14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP14.ForeColor = System.Drawing.Color.Black
        Me.bP14.Name = "bP14"
        Me.bP14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.bP14, resources.GetString("bP14.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP14, resources.GetString("bP14.ToolTip1"))
        '
        'bP13
        '
        resources.ApplyResources(Me.bP13, "bP13")
        Me.bP13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP13.ForeColor = System.Drawing.Color.Black
        Me.bP13.Name = "bP13"
        Me.bP13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.bP13, resources.GetString("bP13.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP13, resources.GetString("bP13.ToolTip1"))
        '
        'bP12
        '
        resources.ApplyResources(Me.bP12, "bP12")
        Me.bP12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP12.ForeColor = System.Drawing.Color.Black
        Me.bP12.Name = "bP12"
        Me.bP12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.bP12, resources.GetString("bP12.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP12, resources.GetString("bP12.ToolTip1"))
        '
        'bP11
        '
        resources.ApplyResources(Me.bP11, "bP11")
        Me.bP11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP11.ForeColor = System.Drawing.Color.Black
        Me.bP11.Name = "bP11"
        Me.bP11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.bP11, resources.GetString("bP11.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP11, resources.GetString("bP11.ToolTip1"))
        '
        'bP10
        '
        resources.ApplyResources(Me.bP10, "bP10")
        Me.bP10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP10.ForeColor = System.Drawing.Color.Black
        Me.bP10.Name = "bP10"
        Me.bP10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.bP10, resources.GetString("bP10.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP10, resources.GetString("bP10.ToolTip1"))
        '
        'bP9
        '
        resources.ApplyResources(Me.bP9, "bP9")
        Me.bP9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP9.ForeColor = System.Drawing.Color.Black
        Me.bP9.Name = "bP9"
        Me.bP9.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.bP9, resources.GetString("bP9.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP9, resources.GetString("bP9.ToolTip1"))
        '
        'bRace25
        '
        resources.ApplyResources(Me.bRace25, "bRace25")
        Me.bRace25.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace25.Name = "bRace25"
        Me.bRace25.Tag = "25"
        Me.ToolTip1.SetToolTip(Me.bRace25, resources.GetString("bRace25.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace25, resources.GetString("bRace25.ToolTip1"))
        Me.bRace25.UseVisualStyleBackColor = False
        '
        'bRace20
        '
        resources.ApplyResources(Me.bRace20, "bRace20")
        Me.bRace20.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace20.Name = "bRace20"
        Me.bRace20.Tag = "20"
        Me.ToolTip1.SetToolTip(Me.bRace20, resources.GetString("bRace20.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace20, resources.GetString("bRace20.ToolTip1"))
        Me.bRace20.UseVisualStyleBackColor = False
        '
        'bRace24
        '
        resources.ApplyResources(Me.bRace24, "bRace24")
        Me.bRace24.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace24.Name = "bRace24"
        Me.bRace24.Tag = "24"
        Me.ToolTip1.SetToolTip(Me.bRace24, resources.GetString("bRace24.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace24, resources.GetString("bRace24.ToolTip1"))
        Me.bRace24.UseVisualStyleBackColor = False
        '
        'bRace19
        '
        resources.ApplyResources(Me.bRace19, "bRace19")
        Me.bRace19.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace19.Name = "bRace19"
        Me.bRace19.Tag = "19"
        Me.ToolTip1.SetToolTip(Me.bRace19, resources.GetString("bRace19.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace19, resources.GetString("bRace19.ToolTip1"))
        Me.bRace19.UseVisualStyleBackColor = False
        '
        'bRace18
        '
        resources.ApplyResources(Me.bRace18, "bRace18")
        Me.bRace18.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace18.Name = "bRace18"
        Me.bRace18.Tag = "18"
        Me.ToolTip1.SetToolTip(Me.bRace18, resources.GetString("bRace18.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace18, resources.GetString("bRace18.ToolTip1"))
        Me.bRace18.UseVisualStyleBackColor = False
        '
        'bRace23
        '
        resources.ApplyResources(Me.bRace23, "bRace23")
        Me.bRace23.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace23.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace23.Name = "bRace23"
        Me.bRace23.Tag = "23"
        Me.ToolTip1.SetToolTip(Me.bRace23, resources.GetString("bRace23.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace23, resources.GetString("bRace23.ToolTip1"))
        Me.bRace23.UseVisualStyleBackColor = False
        '
        'bRace17
        '
        resources.ApplyResources(Me.bRace17, "bRace17")
        Me.bRace17.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace17.Name = "bRace17"
        Me.bRace17.Tag = "17"
        Me.ToolTip1.SetToolTip(Me.bRace17, resources.GetString("bRace17.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace17, resources.GetString("bRace17.ToolTip1"))
        Me.bRace17.UseVisualStyleBackColor = False
        '
        'bRace22
        '
        resources.ApplyResources(Me.bRace22, "bRace22")
        Me.bRace22.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace22.Name = "bRace22"
        Me.bRace22.Tag = "22"
        Me.ToolTip1.SetToolTip(Me.bRace22, resources.GetString("bRace22.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace22, resources.GetString("bRace22.ToolTip1"))
        Me.bRace22.UseVisualStyleBackColor = False
        '
        'bRace16
        '
        resources.ApplyResources(Me.bRace16, "bRace16")
        Me.bRace16.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace16.Name = "bRace16"
        Me.bRace16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.bRace16, resources.GetString("bRace16.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace16, resources.GetString("bRace16.ToolTip1"))
        Me.bRace16.UseVisualStyleBackColor = False
        '
        'bRace15
        '
        resources.ApplyResources(Me.bRace15, "bRace15")
        Me.bRace15.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace15.Name = "bRace15"
        Me.bRace15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.bRace15, resources.GetString("bRace15.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace15, resources.GetString("bRace15.ToolTip1"))
        Me.bRace15.UseVisualStyleBackColor = False
        '
        'bRace21
        '
        resources.ApplyResources(Me.bRace21, "bRace21")
        Me.bRace21.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace21.Name = "bRace21"
        Me.bRace21.Tag = "21"
        Me.ToolTip1.SetToolTip(Me.bRace21, resources.GetString("bRace21.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace21, resources.GetString("bRace21.ToolTip1"))
        Me.bRace21.UseVisualStyleBackColor = False
        '
        'bRace14
        '
        resources.ApplyResources(Me.bRace14, "bRace14")
        Me.bRace14.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace14.Name = "bRace14"
        Me.bRace14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.bRace14, resources.GetString("bRace14.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace14, resources.GetString("bRace14.ToolTip1"))
        Me.bRace14.UseVisualStyleBackColor = False
        '
        'bRace13
        '
        resources.ApplyResources(Me.bRace13, "bRace13")
        Me.bRace13.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace13.Name = "bRace13"
        Me.bRace13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.bRace13, resources.GetString("bRace13.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace13, resources.GetString("bRace13.ToolTip1"))
        Me.bRace13.UseVisualStyleBackColor = False
        '
        'bRace12
        '
        resources.ApplyResources(Me.bRace12, "bRace12")
        Me.bRace12.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace12.Name = "bRace12"
        Me.bRace12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.bRace12, resources.GetString("bRace12.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace12, resources.GetString("bRace12.ToolTip1"))
        Me.bRace12.UseVisualStyleBackColor = False
        '
        'bRace11
        '
        resources.ApplyResources(Me.bRace11, "bRace11")
        Me.bRace11.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace11.Name = "bRace11"
        Me.bRace11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.bRace11, resources.GetString("bRace11.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace11, resources.GetString("bRace11.ToolTip1"))
        Me.bRace11.UseVisualStyleBackColor = False
        '
        'bRace10
        '
        resources.ApplyResources(Me.bRace10, "bRace10")
        Me.bRace10.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace10.Name = "bRace10"
        Me.bRace10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.bRace10, resources.GetString("bRace10.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace10, resources.GetString("bRace10.ToolTip1"))
        Me.bRace10.UseVisualStyleBackColor = False
        '
        'bRace9
        '
        resources.ApplyResources(Me.bRace9, "bRace9")
        Me.bRace9.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace9.Name = "bRace9"
        Me.bRace9.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.bRace9, resources.GetString("bRace9.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace9, resources.GetString("bRace9.ToolTip1"))
        Me.bRace9.UseVisualStyleBackColor = False
        '
        'bRace8
        '
        resources.ApplyResources(Me.bRace8, "bRace8")
        Me.bRace8.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace8.Name = "bRace8"
        Me.bRace8.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.bRace8, resources.GetString("bRace8.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace8, resources.GetString("bRace8.ToolTip1"))
        Me.bRace8.UseVisualStyleBackColor = False
        '
        'bRace7
        '
        resources.ApplyResources(Me.bRace7, "bRace7")
        Me.bRace7.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace7.Name = "bRace7"
        Me.bRace7.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.bRace7, resources.GetString("bRace7.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace7, resources.GetString("bRace7.ToolTip1"))
        Me.bRace7.UseVisualStyleBackColor = False
        '
        'bRace6
        '
        resources.ApplyResources(Me.bRace6, "bRace6")
        Me.bRace6.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace6.Name = "bRace6"
        Me.bRace6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.bRace6, resources.GetString("bRace6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace6, resources.GetString("bRace6.ToolTip1"))
        Me.bRace6.UseVisualStyleBackColor = False
        '
        'bRace5
        '
        resources.ApplyResources(Me.bRace5, "bRace5")
        Me.bRace5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace5.Name = "bRace5"
        Me.bRace5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.bRace5, resources.GetString("bRace5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace5, resources.GetString("bRace5.ToolTip1"))
        Me.bRace5.UseVisualStyleBackColor = False
        '
        'bRace4
        '
        resources.ApplyResources(Me.bRace4, "bRace4")
        Me.bRace4.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace4.Name = "bRace4"
        Me.bRace4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.bRace4, resources.GetString("bRace4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace4, resources.GetString("bRace4.ToolTip1"))
        Me.bRace4.UseVisualStyleBackColor = False
        '
        'bRace3
        '
        resources.ApplyResources(Me.bRace3, "bRace3")
        Me.bRace3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace3.Name = "bRace3"
        Me.bRace3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.bRace3, resources.GetString("bRace3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace3, resources.GetString("bRace3.ToolTip1"))
        Me.bRace3.UseVisualStyleBackColor = False
        '
        'bRace2
        '
        resources.ApplyResources(Me.bRace2, "bRace2")
        Me.bRace2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace2.Name = "bRace2"
        Me.bRace2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.bRace2, resources.GetString("bRace2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace2, resources.GetString("bRace2.ToolTip1"))
        Me.bRace2.UseVisualStyleBackColor = False
        '
        'bRace1
        '
        resources.ApplyResources(Me.bRace1, "bRace1")
        Me.bRace1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bRace1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bRace1.Name = "bRace1"
        Me.bRace1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.bRace1, resources.GetString("bRace1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bRace1, resources.GetString("bRace1.ToolTip1"))
        Me.bRace1.UseVisualStyleBackColor = False
        '
        'bT1
        '
        resources.ApplyResources(Me.bT1, "bT1")
        Me.bT1.BackColor = System.Drawing.Color.Black
        Me.bT1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT1.Name = "bT1"
        Me.bT1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.bT1, resources.GetString("bT1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT1, resources.GetString("bT1.ToolTip1"))
        Me.bT1.UseVisualStyleBackColor = False
        '
        'bT7
        '
        resources.ApplyResources(Me.bT7, "bT7")
        Me.bT7.BackColor = System.Drawing.Color.Black
        Me.bT7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT7.Name = "bT7"
        Me.bT7.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.bT7, resources.GetString("bT7.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT7, resources.GetString("bT7.ToolTip1"))
        Me.bT7.UseVisualStyleBackColor = False
        '
        'bT6
        '
        resources.ApplyResources(Me.bT6, "bT6")
        Me.bT6.BackColor = System.Drawing.Color.Black
        Me.bT6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT6.Name = "bT6"
        Me.bT6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.bT6, resources.GetString("bT6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT6, resources.GetString("bT6.ToolTip1"))
        Me.bT6.UseVisualStyleBackColor = False
        '
        'bT5
        '
        resources.ApplyResources(Me.bT5, "bT5")
        Me.bT5.BackColor = System.Drawing.Color.Black
        Me.bT5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT5.Name = "bT5"
        Me.bT5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.bT5, resources.GetString("bT5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT5, resources.GetString("bT5.ToolTip1"))
        Me.bT5.UseVisualStyleBackColor = False
        '
        'bT4
        '
        resources.ApplyResources(Me.bT4, "bT4")
        Me.bT4.BackColor = System.Drawing.Color.Black
        Me.bT4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT4.Name = "bT4"
        Me.bT4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.bT4, resources.GetString("bT4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT4, resources.GetString("bT4.ToolTip1"))
        Me.bT4.UseVisualStyleBackColor = False
        '
        'bT3
        '
        resources.ApplyResources(Me.bT3, "bT3")
        Me.bT3.BackColor = System.Drawing.Color.Black
        Me.bT3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT3.Name = "bT3"
        Me.bT3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.bT3, resources.GetString("bT3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT3, resources.GetString("bT3.ToolTip1"))
        Me.bT3.UseVisualStyleBackColor = False
        '
        'bT2
        '
        resources.ApplyResources(Me.bT2, "bT2")
        Me.bT2.BackColor = System.Drawing.Color.Black
        Me.bT2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT2.Name = "bT2"
        Me.bT2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.bT2, resources.GetString("bT2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT2, resources.GetString("bT2.ToolTip1"))
        Me.bT2.UseVisualStyleBackColor = False
        '
        'bT14
        '
        resources.ApplyResources(Me.bT14, "bT14")
        Me.bT14.BackColor = System.Drawing.Color.Black
        Me.bT14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT14.Name = "bT14"
        Me.bT14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.bT14, resources.GetString("bT14.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT14, resources.GetString("bT14.ToolTip1"))
        Me.bT14.UseVisualStyleBackColor = False
        '
        'bT13
        '
        resources.ApplyResources(Me.bT13, "bT13")
        Me.bT13.BackColor = System.Drawing.Color.Black
        Me.bT13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT13.Name = "bT13"
        Me.bT13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.bT13, resources.GetString("bT13.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT13, resources.GetString("bT13.ToolTip1"))
        Me.bT13.UseVisualStyleBackColor = False
        '
        'bT12
        '
        resources.ApplyResources(Me.bT12, "bT12")
        Me.bT12.BackColor = System.Drawing.Color.Black
        Me.bT12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT12.Name = "bT12"
        Me.bT12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.bT12, resources.GetString("bT12.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT12, resources.GetString("bT12.ToolTip1"))
        Me.bT12.UseVisualStyleBackColor = False
        '
        'bT11
        '
        resources.ApplyResources(Me.bT11, "bT11")
        Me.bT11.BackColor = System.Drawing.Color.Black
        Me.bT11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT11.Name = "bT11"
        Me.bT11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.bT11, resources.GetString("bT11.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT11, resources.GetString("bT11.ToolTip1"))
        Me.bT11.UseVisualStyleBackColor = False
        '
        'bT10
        '
        resources.ApplyResources(Me.bT10, "bT10")
        Me.bT10.BackColor = System.Drawing.Color.Black
        Me.bT10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT10.Name = "bT10"
        Me.bT10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.bT10, resources.GetString("bT10.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT10, resources.GetString("bT10.ToolTip1"))
        Me.bT10.UseVisualStyleBackColor = False
        '
        'bT9
        '
        resources.ApplyResources(Me.bT9, "bT9")
        Me.bT9.BackColor = System.Drawing.Color.Black
        Me.bT9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT9.Name = "bT9"
        Me.bT9.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.bT9, resources.GetString("bT9.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT9, resources.GetString("bT9.ToolTip1"))
        Me.bT9.UseVisualStyleBackColor = False
        '
        'bT8
        '
        resources.ApplyResources(Me.bT8, "bT8")
        Me.bT8.BackColor = System.Drawing.Color.Black
        Me.bT8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT8.Name = "bT8"
        Me.bT8.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.bT8, resources.GetString("bT8.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT8, resources.GetString("bT8.ToolTip1"))
        Me.bT8.UseVisualStyleBackColor = False
        '
        'bT16
        '
        resources.ApplyResources(Me.bT16, "bT16")
        Me.bT16.BackColor = System.Drawing.Color.Black
        Me.bT16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT16.Name = "bT16"
        Me.bT16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.bT16, resources.GetString("bT16.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT16, resources.GetString("bT16.ToolTip1"))
        Me.bT16.UseVisualStyleBackColor = False
        '
        'bT15
        '
        resources.ApplyResources(Me.bT15, "bT15")
        Me.bT15.BackColor = System.Drawing.Color.Black
        Me.bT15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT15.Name = "bT15"
        Me.bT15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.bT15, resources.GetString("bT15.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT15, resources.GetString("bT15.ToolTip1"))
        Me.bT15.UseVisualStyleBackColor = False
        '
        'bP16
        '
        resources.ApplyResources(Me.bP16, "bP16")
        Me.bP16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP16.ForeColor = System.Drawing.Color.Black
        Me.bP16.Name = "bP16"
        Me.bP16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.bP16, resources.GetString("bP16.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP16, resources.GetString("bP16.ToolTip1"))
        '
        'bP15
        '
        resources.ApplyResources(Me.bP15, "bP15")
        Me.bP15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP15.ForeColor = System.Drawing.Color.Black
        Me.bP15.Name = "bP15"
        Me.bP15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.bP15, resources.GetString("bP15.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP15, resources.GetString("bP15.ToolTip1"))
        '
        'bT20
        '
        resources.ApplyResources(Me.bT20, "bT20")
        Me.bT20.BackColor = System.Drawing.Color.Black
        Me.bT20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT20.FlatAppearance.BorderSize = 2
        Me.bT20.Name = "bT20"
        Me.bT20.Tag = "20"
        Me.ToolTip1.SetToolTip(Me.bT20, resources.GetString("bT20.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT20, resources.GetString("bT20.ToolTip1"))
        Me.bT20.UseVisualStyleBackColor = False
        '
        'bT19
        '
        resources.ApplyResources(Me.bT19, "bT19")
        Me.bT19.BackColor = System.Drawing.Color.Black
        Me.bT19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT19.FlatAppearance.BorderSize = 2
        Me.bT19.Name = "bT19"
        Me.bT19.Tag = "19"
        Me.ToolTip1.SetToolTip(Me.bT19, resources.GetString("bT19.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT19, resources.GetString("bT19.ToolTip1"))
        Me.bT19.UseVisualStyleBackColor = False
        '
        'bT18
        '
        resources.ApplyResources(Me.bT18, "bT18")
        Me.bT18.BackColor = System.Drawing.Color.Black
        Me.bT18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT18.Name = "bT18"
        Me.bT18.Tag = "18"
        Me.ToolTip1.SetToolTip(Me.bT18, resources.GetString("bT18.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT18, resources.GetString("bT18.ToolTip1"))
        Me.bT18.UseVisualStyleBackColor = False
        '
        'bT17
        '
        resources.ApplyResources(Me.bT17, "bT17")
        Me.bT17.BackColor = System.Drawing.Color.Black
        Me.bT17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bT17.Name = "bT17"
        Me.bT17.Tag = "17"
        Me.ToolTip1.SetToolTip(Me.bT17, resources.GetString("bT17.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT17, resources.GetString("bT17.ToolTip1"))
        Me.bT17.UseVisualStyleBackColor = False
        '
        'bP20
        '
        resources.ApplyResources(Me.bP20, "bP20")
        Me.bP20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP20.ForeColor = System.Drawing.Color.Black
        Me.bP20.Name = "bP20"
        Me.bP20.Tag = "20"
        Me.ToolTip1.SetToolTip(Me.bP20, resources.GetString("bP20.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP20, resources.GetString("bP20.ToolTip1"))
        '
        'bP19
        '
        resources.ApplyResources(Me.bP19, "bP19")
        Me.bP19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP19.ForeColor = System.Drawing.Color.Black
        Me.bP19.Name = "bP19"
        Me.bP19.Tag = "19"
        Me.ToolTip1.SetToolTip(Me.bP19, resources.GetString("bP19.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP19, resources.GetString("bP19.ToolTip1"))
        '
        'bP18
        '
        resources.ApplyResources(Me.bP18, "bP18")
        Me.bP18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP18.ForeColor = System.Drawing.Color.Black
        Me.bP18.Name = "bP18"
        Me.bP18.Tag = "18"
        Me.ToolTip1.SetToolTip(Me.bP18, resources.GetString("bP18.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP18, resources.GetString("bP18.ToolTip1"))
        '
        'bP17
        '
        resources.ApplyResources(Me.bP17, "bP17")
        Me.bP17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bP17.ForeColor = System.Drawing.Color.Black
        Me.bP17.Name = "bP17"
        Me.bP17.Tag = "17"
        Me.ToolTip1.SetToolTip(Me.bP17, resources.GetString("bP17.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bP17, resources.GetString("bP17.ToolTip1"))
        '
        'GDtimerA
        '
        Me.GDtimerA.Interval = 40000
        '
        'labPtm
        '
        resources.ApplyResources(Me.labPtm, "labPtm")
        Me.labPtm.BackColor = System.Drawing.Color.Black
        Me.labPtm.CausesValidation = False
        Me.labPtm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labPtm.ForeColor = System.Drawing.Color.White
        Me.labPtm.Name = "labPtm"
        Me.ToolTip1.SetToolTip(Me.labPtm, resources.GetString("labPtm.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labPtm, resources.GetString("labPtm.ToolTip1"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.CausesValidation = False
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.ForeColor = System.Drawing.Color.Brown
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip1"))
        '
        'bT34
        '
        resources.ApplyResources(Me.bT34, "bT34")
        Me.bT34.BackColor = System.Drawing.Color.Black
        Me.bT34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT34.FlatAppearance.BorderSize = 2
        Me.bT34.Name = "bT34"
        Me.bT34.Tag = "34"
        Me.ToolTip1.SetToolTip(Me.bT34, resources.GetString("bT34.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT34, resources.GetString("bT34.ToolTip1"))
        Me.bT34.UseVisualStyleBackColor = False
        '
        'bT27
        '
        resources.ApplyResources(Me.bT27, "bT27")
        Me.bT27.BackColor = System.Drawing.Color.Black
        Me.bT27.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT27.FlatAppearance.BorderSize = 2
        Me.bT27.Name = "bT27"
        Me.bT27.Tag = "27"
        Me.ToolTip1.SetToolTip(Me.bT27, resources.GetString("bT27.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT27, resources.GetString("bT27.ToolTip1"))
        Me.bT27.UseVisualStyleBackColor = False
        '
        'bT33
        '
        resources.ApplyResources(Me.bT33, "bT33")
        Me.bT33.BackColor = System.Drawing.Color.Black
        Me.bT33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT33.FlatAppearance.BorderSize = 2
        Me.bT33.Name = "bT33"
        Me.bT33.Tag = "33"
        Me.ToolTip1.SetToolTip(Me.bT33, resources.GetString("bT33.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT33, resources.GetString("bT33.ToolTip1"))
        Me.bT33.UseVisualStyleBackColor = False
        '
        'bT26
        '
        resources.ApplyResources(Me.bT26, "bT26")
        Me.bT26.BackColor = System.Drawing.Color.Black
        Me.bT26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT26.FlatAppearance.BorderSize = 2
        Me.bT26.Name = "bT26"
        Me.bT26.Tag = "26"
        Me.ToolTip1.SetToolTip(Me.bT26, resources.GetString("bT26.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT26, resources.GetString("bT26.ToolTip1"))
        Me.bT26.UseVisualStyleBackColor = False
        '
        'bT32
        '
        resources.ApplyResources(Me.bT32, "bT32")
        Me.bT32.BackColor = System.Drawing.Color.Black
        Me.bT32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT32.FlatAppearance.BorderSize = 2
        Me.bT32.Name = "bT32"
        Me.bT32.Tag = "32"
        Me.ToolTip1.SetToolTip(Me.bT32, resources.GetString("bT32.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT32, resources.GetString("bT32.ToolTip1"))
        Me.bT32.UseVisualStyleBackColor = False
        '
        'bT21
        '
        resources.ApplyResources(Me.bT21, "bT21")
        Me.bT21.BackColor = System.Drawing.Color.Black
        Me.bT21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT21.FlatAppearance.BorderSize = 2
        Me.bT21.Name = "bT21"
        Me.bT21.Tag = "21"
        Me.ToolTip1.SetToolTip(Me.bT21, resources.GetString("bT21.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT21, resources.GetString("bT21.ToolTip1"))
        Me.bT21.UseVisualStyleBackColor = False
        '
        'bT25
        '
        resources.ApplyResources(Me.bT25, "bT25")
        Me.bT25.BackColor = System.Drawing.Color.Black
        Me.bT25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT25.FlatAppearance.BorderSize = 2
        Me.bT25.Name = "bT25"
        Me.bT25.Tag = "25"
        Me.ToolTip1.SetToolTip(Me.bT25, resources.GetString("bT25.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT25, resources.GetString("bT25.ToolTip1"))
        Me.bT25.UseVisualStyleBackColor = False
        '
        'bT24
        '
        resources.ApplyResources(Me.bT24, "bT24")
        Me.bT24.BackColor = System.Drawing.Color.Black
        Me.bT24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT24.FlatAppearance.BorderSize = 2
        Me.bT24.Name = "bT24"
        Me.bT24.Tag = "24"
        Me.ToolTip1.SetToolTip(Me.bT24, resources.GetString("bT24.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT24, resources.GetString("bT24.ToolTip1"))
        Me.bT24.UseVisualStyleBackColor = False
        '
        'bT23
        '
        resources.ApplyResources(Me.bT23, "bT23")
        Me.bT23.BackColor = System.Drawing.Color.Black
        Me.bT23.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT23.FlatAppearance.BorderSize = 2
        Me.bT23.Name = "bT23"
        Me.bT23.Tag = "23"
        Me.ToolTip1.SetToolTip(Me.bT23, resources.GetString("bT23.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT23, resources.GetString("bT23.ToolTip1"))
        Me.bT23.UseVisualStyleBackColor = False
        '
        'bT22
        '
        resources.ApplyResources(Me.bT22, "bT22")
        Me.bT22.BackColor = System.Drawing.Color.Black
        Me.bT22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT22.FlatAppearance.BorderSize = 2
        Me.bT22.Name = "bT22"
        Me.bT22.Tag = "22"
        Me.ToolTip1.SetToolTip(Me.bT22, resources.GetString("bT22.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT22, resources.GetString("bT22.ToolTip1"))
        Me.bT22.UseVisualStyleBackColor = False
        '
        'bT31
        '
        resources.ApplyResources(Me.bT31, "bT31")
        Me.bT31.BackColor = System.Drawing.Color.Black
        Me.bT31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT31.FlatAppearance.BorderSize = 2
        Me.bT31.Name = "bT31"
        Me.bT31.Tag = "31"
        Me.ToolTip1.SetToolTip(Me.bT31, resources.GetString("bT31.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT31, resources.GetString("bT31.ToolTip1"))
        Me.bT31.UseVisualStyleBackColor = False
        '
        'bT30
        '
        resources.ApplyResources(Me.bT30, "bT30")
        Me.bT30.BackColor = System.Drawing.Color.Black
        Me.bT30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT30.FlatAppearance.BorderSize = 2
        Me.bT30.Name = "bT30"
        Me.bT30.Tag = "30"
        Me.ToolTip1.SetToolTip(Me.bT30, resources.GetString("bT30.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT30, resources.GetString("bT30.ToolTip1"))
        Me.bT30.UseVisualStyleBackColor = False
        '
        'bT29
        '
        resources.ApplyResources(Me.bT29, "bT29")
        Me.bT29.BackColor = System.Drawing.Color.Black
        Me.bT29.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT29.FlatAppearance.BorderSize = 2
        Me.bT29.Name = "bT29"
        Me.bT29.Tag = "29"
        Me.ToolTip1.SetToolTip(Me.bT29, resources.GetString("bT29.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT29, resources.GetString("bT29.ToolTip1"))
        Me.bT29.UseVisualStyleBackColor = False
        '
        'bT28
        '
        resources.ApplyResources(Me.bT28, "bT28")
        Me.bT28.BackColor = System.Drawing.Color.Black
        Me.bT28.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT28.FlatAppearance.BorderSize = 2
        Me.bT28.Name = "bT28"
        Me.bT28.Tag = "28"
        Me.ToolTip1.SetToolTip(Me.bT28, resources.GetString("bT28.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT28, resources.GetString("bT28.ToolTip1"))
        Me.bT28.UseVisualStyleBackColor = False
        '
        'bT36
        '
        resources.ApplyResources(Me.bT36, "bT36")
        Me.bT36.BackColor = System.Drawing.Color.Black
        Me.bT36.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT36.FlatAppearance.BorderSize = 2
        Me.bT36.Name = "bT36"
        Me.bT36.Tag = "36"
        Me.ToolTip1.SetToolTip(Me.bT36, resources.GetString("bT36.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT36, resources.GetString("bT36.ToolTip1"))
        Me.bT36.UseVisualStyleBackColor = False
        '
        'bT35
        '
        resources.ApplyResources(Me.bT35, "bT35")
        Me.bT35.BackColor = System.Drawing.Color.Black
        Me.bT35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bT35.FlatAppearance.BorderSize = 2
        Me.bT35.Name = "bT35"
        Me.bT35.Tag = "35"
        Me.ToolTip1.SetToolTip(Me.bT35, resources.GetString("bT35.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bT35, resources.GetString("bT35.ToolTip1"))
        Me.bT35.UseVisualStyleBackColor = False
        '
        'btnA
        '
        resources.ApplyResources(Me.btnA, "btnA")
        Me.btnA.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.btnA.Name = "btnA"
        Me.btnA.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.btnA, resources.GetString("btnA.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnA, resources.GetString("btnA.ToolTip1"))
        Me.btnA.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        Me.ToolTip1.AutoPopDelay = 25000
        Me.ToolTip1.BackColor = System.Drawing.Color.Khaki
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'btnSend
        '
        resources.ApplyResources(Me.btnSend, "btnSend")
        Me.btnSend.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSend.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSend.FlatAppearance.BorderSize = 4
        Me.btnSend.Name = "btnSend"
        Me.ToolTip1.SetToolTip(Me.btnSend, resources.GetString("btnSend.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSend, resources.GetString("btnSend.ToolTip1"))
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'btnSet
        '
        resources.ApplyResources(Me.btnSet, "btnSet")
        Me.btnSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSet.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSet.FlatAppearance.BorderSize = 4
        Me.btnSet.Name = "btnSet"
        Me.ToolTip1.SetToolTip(Me.btnSet, resources.GetString("btnSet.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSet, resources.GetString("btnSet.ToolTip1"))
        Me.btnSet.UseVisualStyleBackColor = False
        '
        'labAmt
        '
        resources.ApplyResources(Me.labAmt, "labAmt")
        Me.labAmt.BackColor = System.Drawing.Color.Black
        Me.labAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labAmt.Name = "labAmt"
        Me.ToolTip1.SetToolTip(Me.labAmt, resources.GetString("labAmt.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labAmt, resources.GetString("labAmt.ToolTip1"))
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip1"))
        '
        'btnCancelLastBet
        '
        resources.ApplyResources(Me.btnCancelLastBet, "btnCancelLastBet")
        Me.btnCancelLastBet.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnCancelLastBet.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCancelLastBet.FlatAppearance.BorderSize = 5
        Me.btnCancelLastBet.ForeColor = System.Drawing.Color.SandyBrown
        Me.btnCancelLastBet.Name = "btnCancelLastBet"
        Me.btnCancelLastBet.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.btnCancelLastBet, resources.GetString("btnCancelLastBet.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnCancelLastBet, resources.GetString("btnCancelLastBet.ToolTip1"))
        Me.btnCancelLastBet.UseVisualStyleBackColor = False
        '
        'btnVoucher
        '
        resources.ApplyResources(Me.btnVoucher, "btnVoucher")
        Me.btnVoucher.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnVoucher.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnVoucher.FlatAppearance.BorderSize = 5
        Me.btnVoucher.Name = "btnVoucher"
        Me.btnVoucher.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.btnVoucher, resources.GetString("btnVoucher.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnVoucher, resources.GetString("btnVoucher.ToolTip1"))
        Me.btnVoucher.UseVisualStyleBackColor = False
        '
        'btnProgram
        '
        resources.ApplyResources(Me.btnProgram, "btnProgram")
        Me.btnProgram.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnProgram.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnProgram.FlatAppearance.BorderSize = 5
        Me.btnProgram.Name = "btnProgram"
        Me.ToolTip1.SetToolTip(Me.btnProgram, resources.GetString("btnProgram.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnProgram, resources.GetString("btnProgram.ToolTip1"))
        Me.btnProgram.UseVisualStyleBackColor = False
        '
        'btnStatform
        '
        resources.ApplyResources(Me.btnStatform, "btnStatform")
        Me.btnStatform.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnStatform.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnStatform.FlatAppearance.BorderSize = 5
        Me.btnStatform.Name = "btnStatform"
        Me.ToolTip1.SetToolTip(Me.btnStatform, resources.GetString("btnStatform.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnStatform, resources.GetString("btnStatform.ToolTip1"))
        Me.btnStatform.UseVisualStyleBackColor = False
        '
        'btnReg
        '
        resources.ApplyResources(Me.btnReg, "btnReg")
        Me.btnReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnReg.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnReg.FlatAppearance.BorderSize = 5
        Me.btnReg.Name = "btnReg"
        Me.ToolTip1.SetToolTip(Me.btnReg, resources.GetString("btnReg.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnReg, resources.GetString("btnReg.ToolTip1"))
        Me.btnReg.UseVisualStyleBackColor = False
        '
        'btnXText
        '
        resources.ApplyResources(Me.btnXText, "btnXText")
        Me.btnXText.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnXText.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnXText.FlatAppearance.BorderSize = 4
        Me.btnXText.Name = "btnXText"
        Me.ToolTip1.SetToolTip(Me.btnXText, resources.GetString("btnXText.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnXText, resources.GetString("btnXText.ToolTip1"))
        Me.btnXText.UseVisualStyleBackColor = False
        '
        'btnSoccerSlip
        '
        resources.ApplyResources(Me.btnSoccerSlip, "btnSoccerSlip")
        Me.btnSoccerSlip.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSoccerSlip.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSoccerSlip.FlatAppearance.BorderSize = 4
        Me.btnSoccerSlip.Name = "btnSoccerSlip"
        Me.btnSoccerSlip.Tag = "0"
        Me.ToolTip1.SetToolTip(Me.btnSoccerSlip, resources.GetString("btnSoccerSlip.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSoccerSlip, resources.GetString("btnSoccerSlip.ToolTip1"))
        Me.btnSoccerSlip.UseVisualStyleBackColor = False
        '
        'labBalanceATG
        '
        resources.ApplyResources(Me.labBalanceATG, "labBalanceATG")
        Me.labBalanceATG.BackColor = System.Drawing.Color.Black
        Me.labBalanceATG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labBalanceATG.ForeColor = System.Drawing.Color.White
        Me.labBalanceATG.Name = "labBalanceATG"
        Me.ToolTip1.SetToolTip(Me.labBalanceATG, resources.GetString("labBalanceATG.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labBalanceATG, resources.GetString("labBalanceATG.ToolTip1"))
        '
        'labMTP
        '
        resources.ApplyResources(Me.labMTP, "labMTP")
        Me.labMTP.BackColor = System.Drawing.Color.Black
        Me.labMTP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labMTP.ForeColor = System.Drawing.Color.White
        Me.labMTP.Name = "labMTP"
        Me.ToolTip1.SetToolTip(Me.labMTP, resources.GetString("labMTP.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labMTP, resources.GetString("labMTP.ToolTip1"))
        '
        'btnSport5
        '
        resources.ApplyResources(Me.btnSport5, "btnSport5")
        Me.btnSport5.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSport5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSport5.FlatAppearance.BorderSize = 3
        Me.btnSport5.Image = My.Resources.Resources.Poker
        Me.btnSport5.Name = "btnSport5"
        Me.btnSport5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.btnSport5, resources.GetString("btnSport5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSport5, resources.GetString("btnSport5.ToolTip1"))
        Me.btnSport5.UseVisualStyleBackColor = False
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip1"))
        '
        'd10
        '
        resources.ApplyResources(Me.d10, "d10")
        Me.d10.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d10.FlatAppearance.BorderSize = 2
        Me.d10.Name = "d10"
        Me.d10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.d10, resources.GetString("d10.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d10, resources.GetString("d10.ToolTip1"))
        Me.d10.UseVisualStyleBackColor = False
        '
        'd11
        '
        resources.ApplyResources(Me.d11, "d11")
        Me.d11.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d11.FlatAppearance.BorderSize = 2
        Me.d11.Name = "d11"
        Me.d11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.d11, resources.GetString("d11.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d11, resources.GetString("d11.ToolTip1"))
        Me.d11.UseVisualStyleBackColor = False
        '
        'd12
        '
        resources.ApplyResources(Me.d12, "d12")
        Me.d12.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d12.FlatAppearance.BorderSize = 2
        Me.d12.Name = "d12"
        Me.d12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.d12, resources.GetString("d12.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d12, resources.GetString("d12.ToolTip1"))
        Me.d12.UseVisualStyleBackColor = False
        '
        'btnBackupBet
        '
        resources.ApplyResources(Me.btnBackupBet, "btnBackupBet")
        Me.btnBackupBet.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnBackupBet.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnBackupBet.FlatAppearance.BorderSize = 2
        Me.btnBackupBet.Name = "btnBackupBet"
        Me.ToolTip1.SetToolTip(Me.btnBackupBet, resources.GetString("btnBackupBet.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnBackupBet, resources.GetString("btnBackupBet.ToolTip1"))
        Me.btnBackupBet.UseVisualStyleBackColor = False
        '
        'LabRace
        '
        resources.ApplyResources(Me.LabRace, "LabRace")
        Me.LabRace.BackColor = System.Drawing.Color.Black
        Me.LabRace.ForeColor = System.Drawing.Color.White
        Me.LabRace.Name = "LabRace"
        Me.ToolTip1.SetToolTip(Me.LabRace, resources.GetString("LabRace.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.LabRace, resources.GetString("LabRace.ToolTip1"))
        '
        'labLegs
        '
        resources.ApplyResources(Me.labLegs, "labLegs")
        Me.labLegs.BackColor = System.Drawing.Color.Black
        Me.labLegs.ForeColor = System.Drawing.Color.Yellow
        Me.labLegs.Name = "labLegs"
        Me.ToolTip1.SetToolTip(Me.labLegs, resources.GetString("labLegs.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labLegs, resources.GetString("labLegs.ToolTip1"))
        '
        'lstPoolTotals
        '
        resources.ApplyResources(Me.lstPoolTotals, "lstPoolTotals")
        Me.lstPoolTotals.BackColor = System.Drawing.Color.Black
        Me.lstPoolTotals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstPoolTotals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstPoolTotals.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lstPoolTotals.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstPoolTotals.Name = "lstPoolTotals"
        Me.ToolTip2.SetToolTip(Me.lstPoolTotals, resources.GetString("lstPoolTotals.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.lstPoolTotals, resources.GetString("lstPoolTotals.ToolTip1"))
        Me.lstPoolTotals.UseCompatibleStateImageBehavior = False
        Me.lstPoolTotals.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'T4
        '
        resources.ApplyResources(Me.T4, "T4")
        Me.T4.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T4.FlatAppearance.BorderSize = 2
        Me.T4.Name = "T4"
        Me.T4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.T4, resources.GetString("T4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.T4, resources.GetString("T4.ToolTip1"))
        Me.T4.UseVisualStyleBackColor = False
        '
        'T1
        '
        resources.ApplyResources(Me.T1, "T1")
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T1.FlatAppearance.BorderSize = 2
        Me.T1.Name = "T1"
        Me.T1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.T1, resources.GetString("T1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.T1, resources.GetString("T1.ToolTip1"))
        Me.T1.UseVisualStyleBackColor = False
        '
        'bPlus
        '
        resources.ApplyResources(Me.bPlus, "bPlus")
        Me.bPlus.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bPlus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bPlus.FlatAppearance.BorderSize = 2
        Me.bPlus.Name = "bPlus"
        Me.bPlus.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.bPlus, resources.GetString("bPlus.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bPlus, resources.GetString("bPlus.ToolTip1"))
        Me.bPlus.UseVisualStyleBackColor = False
        '
        'b40
        '
        resources.ApplyResources(Me.b40, "b40")
        Me.b40.BackColor = System.Drawing.Color.Black
        Me.b40.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b40.FlatAppearance.BorderSize = 2
        Me.b40.ForeColor = System.Drawing.Color.White
        Me.b40.Name = "b40"
        Me.b40.Tag = "40"
        Me.ToolTip1.SetToolTip(Me.b40, resources.GetString("b40.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b40, resources.GetString("b40.ToolTip1"))
        Me.b40.UseVisualStyleBackColor = False
        '
        'b39
        '
        resources.ApplyResources(Me.b39, "b39")
        Me.b39.BackColor = System.Drawing.Color.Black
        Me.b39.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b39.FlatAppearance.BorderSize = 2
        Me.b39.ForeColor = System.Drawing.Color.White
        Me.b39.Name = "b39"
        Me.b39.Tag = "39"
        Me.ToolTip1.SetToolTip(Me.b39, resources.GetString("b39.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b39, resources.GetString("b39.ToolTip1"))
        Me.b39.UseVisualStyleBackColor = False
        '
        'b38
        '
        resources.ApplyResources(Me.b38, "b38")
        Me.b38.BackColor = System.Drawing.Color.Black
        Me.b38.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b38.FlatAppearance.BorderSize = 2
        Me.b38.ForeColor = System.Drawing.Color.White
        Me.b38.Name = "b38"
        Me.b38.Tag = "38"
        Me.ToolTip1.SetToolTip(Me.b38, resources.GetString("b38.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b38, resources.GetString("b38.ToolTip1"))
        Me.b38.UseVisualStyleBackColor = False
        '
        'b37
        '
        resources.ApplyResources(Me.b37, "b37")
        Me.b37.BackColor = System.Drawing.Color.Black
        Me.b37.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b37.FlatAppearance.BorderSize = 2
        Me.b37.ForeColor = System.Drawing.Color.White
        Me.b37.Name = "b37"
        Me.b37.Tag = "37"
        Me.ToolTip1.SetToolTip(Me.b37, resources.GetString("b37.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b37, resources.GetString("b37.ToolTip1"))
        Me.b37.UseVisualStyleBackColor = False
        '
        'b33
        '
        resources.ApplyResources(Me.b33, "b33")
        Me.b33.BackColor = System.Drawing.Color.Black
        Me.b33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b33.FlatAppearance.BorderSize = 2
        Me.b33.ForeColor = System.Drawing.Color.White
        Me.b33.Name = "b33"
        Me.b33.Tag = "33"
        Me.ToolTip1.SetToolTip(Me.b33, resources.GetString("b33.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b33, resources.GetString("b33.ToolTip1"))
        Me.b33.UseVisualStyleBackColor = False
        '
        'b32
        '
        resources.ApplyResources(Me.b32, "b32")
        Me.b32.BackColor = System.Drawing.Color.Black
        Me.b32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b32.FlatAppearance.BorderSize = 2
        Me.b32.ForeColor = System.Drawing.Color.White
        Me.b32.Name = "b32"
        Me.b32.Tag = "32"
        Me.ToolTip1.SetToolTip(Me.b32, resources.GetString("b32.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b32, resources.GetString("b32.ToolTip1"))
        Me.b32.UseVisualStyleBackColor = False
        '
        'b31
        '
        resources.ApplyResources(Me.b31, "b31")
        Me.b31.BackColor = System.Drawing.Color.Black
        Me.b31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b31.FlatAppearance.BorderSize = 2
        Me.b31.ForeColor = System.Drawing.Color.White
        Me.b31.Name = "b31"
        Me.b31.Tag = "31"
        Me.ToolTip1.SetToolTip(Me.b31, resources.GetString("b31.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b31, resources.GetString("b31.ToolTip1"))
        Me.b31.UseVisualStyleBackColor = False
        '
        'b35
        '
        resources.ApplyResources(Me.b35, "b35")
        Me.b35.BackColor = System.Drawing.Color.Black
        Me.b35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b35.FlatAppearance.BorderSize = 2
        Me.b35.ForeColor = System.Drawing.Color.White
        Me.b35.Name = "b35"
        Me.b35.Tag = "35"
        Me.ToolTip1.SetToolTip(Me.b35, resources.GetString("b35.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b35, resources.GetString("b35.ToolTip1"))
        Me.b35.UseVisualStyleBackColor = False
        '
        'labBetText
        '
        resources.ApplyResources(Me.labBetText, "labBetText")
        Me.labBetText.BackColor = System.Drawing.Color.Black
        Me.labBetText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labBetText.Name = "labBetText"
        Me.ToolTip1.SetToolTip(Me.labBetText, resources.GetString("labBetText.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labBetText, resources.GetString("labBetText.ToolTip1"))
        '
        'b36
        '
        resources.ApplyResources(Me.b36, "b36")
        Me.b36.BackColor = System.Drawing.Color.Black
        Me.b36.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b36.FlatAppearance.BorderSize = 2
        Me.b36.ForeColor = System.Drawing.Color.White
        Me.b36.Name = "b36"
        Me.b36.Tag = "36"
        Me.ToolTip1.SetToolTip(Me.b36, resources.GetString("b36.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b36, resources.GetString("b36.ToolTip1"))
        Me.b36.UseVisualStyleBackColor = False
        '
        'b34
        '
        resources.ApplyResources(Me.b34, "b34")
        Me.b34.BackColor = System.Drawing.Color.Black
        Me.b34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b34.FlatAppearance.BorderSize = 2
        Me.b34.ForeColor = System.Drawing.Color.White
        Me.b34.Name = "b34"
        Me.b34.Tag = "34"
        Me.ToolTip1.SetToolTip(Me.b34, resources.GetString("b34.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b34, resources.GetString("b34.ToolTip1"))
        Me.b34.UseVisualStyleBackColor = False
        '
        'b30
        '
        resources.ApplyResources(Me.b30, "b30")
        Me.b30.BackColor = System.Drawing.Color.Black
        Me.b30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b30.FlatAppearance.BorderSize = 2
        Me.b30.ForeColor = System.Drawing.Color.White
        Me.b30.Name = "b30"
        Me.b30.Tag = "30"
        Me.ToolTip1.SetToolTip(Me.b30, resources.GetString("b30.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b30, resources.GetString("b30.ToolTip1"))
        Me.b30.UseVisualStyleBackColor = False
        '
        'b29
        '
        resources.ApplyResources(Me.b29, "b29")
        Me.b29.BackColor = System.Drawing.Color.Black
        Me.b29.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b29.FlatAppearance.BorderSize = 2
        Me.b29.ForeColor = System.Drawing.Color.White
        Me.b29.Name = "b29"
        Me.b29.Tag = "29"
        Me.ToolTip1.SetToolTip(Me.b29, resources.GetString("b29.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b29, resources.GetString("b29.ToolTip1"))
        Me.b29.UseVisualStyleBackColor = False
        '
        'b28
        '
        resources.ApplyResources(Me.b28, "b28")
        Me.b28.BackColor = System.Drawing.Color.Black
        Me.b28.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b28.FlatAppearance.BorderSize = 2
        Me.b28.ForeColor = System.Drawing.Color.White
        Me.b28.Name = "b28"
        Me.b28.Tag = "28"
        Me.ToolTip1.SetToolTip(Me.b28, resources.GetString("b28.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b28, resources.GetString("b28.ToolTip1"))
        Me.b28.UseVisualStyleBackColor = False
        '
        'b27
        '
        resources.ApplyResources(Me.b27, "b27")
        Me.b27.BackColor = System.Drawing.Color.Black
        Me.b27.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b27.FlatAppearance.BorderSize = 2
        Me.b27.ForeColor = System.Drawing.Color.White
        Me.b27.Name = "b27"
        Me.b27.Tag = "27"
        Me.ToolTip1.SetToolTip(Me.b27, resources.GetString("b27.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b27, resources.GetString("b27.ToolTip1"))
        Me.b27.UseVisualStyleBackColor = False
        '
        'b26
        '
        resources.ApplyResources(Me.b26, "b26")
        Me.b26.BackColor = System.Drawing.Color.Black
        Me.b26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b26.FlatAppearance.BorderSize = 2
        Me.b26.ForeColor = System.Drawing.Color.White
        Me.b26.Name = "b26"
        Me.b26.Tag = "26"
        Me.ToolTip1.SetToolTip(Me.b26, resources.GetString("b26.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b26, resources.GetString("b26.ToolTip1"))
        Me.b26.UseVisualStyleBackColor = False
        '
        'b25
        '
        resources.ApplyResources(Me.b25, "b25")
        Me.b25.BackColor = System.Drawing.Color.Black
        Me.b25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b25.FlatAppearance.BorderSize = 2
        Me.b25.ForeColor = System.Drawing.Color.White
        Me.b25.Name = "b25"
        Me.b25.Tag = "25"
        Me.ToolTip1.SetToolTip(Me.b25, resources.GetString("b25.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b25, resources.GetString("b25.ToolTip1"))
        Me.b25.UseVisualStyleBackColor = False
        '
        'b24
        '
        resources.ApplyResources(Me.b24, "b24")
        Me.b24.BackColor = System.Drawing.Color.Black
        Me.b24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b24.FlatAppearance.BorderSize = 2
        Me.b24.ForeColor = System.Drawing.Color.White
        Me.b24.Name = "b24"
        Me.b24.Tag = "24"
        Me.ToolTip1.SetToolTip(Me.b24, resources.GetString("b24.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b24, resources.GetString("b24.ToolTip1"))
        Me.b24.UseVisualStyleBackColor = False
        '
        'b23
        '
        resources.ApplyResources(Me.b23, "b23")
        Me.b23.BackColor = System.Drawing.Color.Black
        Me.b23.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b23.FlatAppearance.BorderSize = 2
        Me.b23.ForeColor = System.Drawing.Color.White
        Me.b23.Name = "b23"
        Me.b23.Tag = "23"
        Me.ToolTip1.SetToolTip(Me.b23, resources.GetString("b23.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b23, resources.GetString("b23.ToolTip1"))
        Me.b23.UseVisualStyleBackColor = False
        '
        'b22
        '
        resources.ApplyResources(Me.b22, "b22")
        Me.b22.BackColor = System.Drawing.Color.Black
        Me.b22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b22.FlatAppearance.BorderSize = 2
        Me.b22.ForeColor = System.Drawing.Color.White
        Me.b22.Name = "b22"
        Me.b22.Tag = "22"
        Me.ToolTip1.SetToolTip(Me.b22, resources.GetString("b22.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b22, resources.GetString("b22.ToolTip1"))
        Me.b22.UseVisualStyleBackColor = False
        '
        'b21
        '
        resources.ApplyResources(Me.b21, "b21")
        Me.b21.BackColor = System.Drawing.Color.Black
        Me.b21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b21.FlatAppearance.BorderSize = 2
        Me.b21.ForeColor = System.Drawing.Color.White
        Me.b21.Name = "b21"
        Me.b21.Tag = "21"
        Me.ToolTip1.SetToolTip(Me.b21, resources.GetString("b21.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b21, resources.GetString("b21.ToolTip1"))
        Me.b21.UseVisualStyleBackColor = False
        '
        'b20
        '
        resources.ApplyResources(Me.b20, "b20")
        Me.b20.BackColor = System.Drawing.Color.Black
        Me.b20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b20.FlatAppearance.BorderSize = 2
        Me.b20.ForeColor = System.Drawing.Color.White
        Me.b20.Name = "b20"
        Me.b20.Tag = "20"
        Me.ToolTip1.SetToolTip(Me.b20, resources.GetString("b20.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b20, resources.GetString("b20.ToolTip1"))
        Me.b20.UseVisualStyleBackColor = False
        '
        'b19
        '
        resources.ApplyResources(Me.b19, "b19")
        Me.b19.BackColor = System.Drawing.Color.Black
        Me.b19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b19.FlatAppearance.BorderSize = 2
        Me.b19.ForeColor = System.Drawing.Color.White
        Me.b19.Name = "b19"
        Me.b19.Tag = "19"
        Me.ToolTip1.SetToolTip(Me.b19, resources.GetString("b19.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b19, resources.GetString("b19.ToolTip1"))
        Me.b19.UseVisualStyleBackColor = False
        '
        'b18
        '
        resources.ApplyResources(Me.b18, "b18")
        Me.b18.BackColor = System.Drawing.Color.Black
        Me.b18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b18.FlatAppearance.BorderSize = 2
        Me.b18.ForeColor = System.Drawing.Color.White
        Me.b18.Name = "b18"
        Me.b18.Tag = "18"
        Me.ToolTip1.SetToolTip(Me.b18, resources.GetString("b18.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b18, resources.GetString("b18.ToolTip1"))
        Me.b18.UseVisualStyleBackColor = False
        '
        'b17
        '
        resources.ApplyResources(Me.b17, "b17")
        Me.b17.BackColor = System.Drawing.Color.Black
        Me.b17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b17.FlatAppearance.BorderSize = 2
        Me.b17.ForeColor = System.Drawing.Color.White
        Me.b17.Name = "b17"
        Me.b17.Tag = "17"
        Me.ToolTip1.SetToolTip(Me.b17, resources.GetString("b17.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b17, resources.GetString("b17.ToolTip1"))
        Me.b17.UseVisualStyleBackColor = False
        '
        'b16
        '
        resources.ApplyResources(Me.b16, "b16")
        Me.b16.BackColor = System.Drawing.Color.Black
        Me.b16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b16.FlatAppearance.BorderSize = 2
        Me.b16.ForeColor = System.Drawing.Color.White
        Me.b16.Name = "b16"
        Me.b16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.b16, resources.GetString("b16.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b16, resources.GetString("b16.ToolTip1"))
        Me.b16.UseVisualStyleBackColor = False
        '
        'b15
        '
        resources.ApplyResources(Me.b15, "b15")
        Me.b15.BackColor = System.Drawing.Color.Black
        Me.b15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b15.FlatAppearance.BorderSize = 2
        Me.b15.ForeColor = System.Drawing.Color.White
        Me.b15.Name = "b15"
        Me.b15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.b15, resources.GetString("b15.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b15, resources.GetString("b15.ToolTip1"))
        Me.b15.UseVisualStyleBackColor = False
        '
        'b14
        '
        resources.ApplyResources(Me.b14, "b14")
        Me.b14.BackColor = System.Drawing.Color.Black
        Me.b14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b14.FlatAppearance.BorderSize = 2
        Me.b14.ForeColor = System.Drawing.Color.White
        Me.b14.Name = "b14"
        Me.b14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.b14, resources.GetString("b14.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b14, resources.GetString("b14.ToolTip1"))
        Me.b14.UseVisualStyleBackColor = False
        '
        'b13
        '
        resources.ApplyResources(Me.b13, "b13")
        Me.b13.BackColor = System.Drawing.Color.Black
        Me.b13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b13.FlatAppearance.BorderSize = 2
        Me.b13.ForeColor = System.Drawing.Color.White
        Me.b13.Name = "b13"
        Me.b13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.b13, resources.GetString("b13.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b13, resources.GetString("b13.ToolTip1"))
        Me.b13.UseVisualStyleBackColor = False
        '
        'b12
        '
        resources.ApplyResources(Me.b12, "b12")
        Me.b12.BackColor = System.Drawing.Color.Black
        Me.b12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b12.FlatAppearance.BorderSize = 2
        Me.b12.ForeColor = System.Drawing.Color.White
        Me.b12.Name = "b12"
        Me.b12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.b12, resources.GetString("b12.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b12, resources.GetString("b12.ToolTip1"))
        Me.b12.UseVisualStyleBackColor = False
        '
        'b11
        '
        resources.ApplyResources(Me.b11, "b11")
        Me.b11.BackColor = System.Drawing.Color.Black
        Me.b11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b11.FlatAppearance.BorderSize = 2
        Me.b11.ForeColor = System.Drawing.Color.White
        Me.b11.Name = "b11"
        Me.b11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.b11, resources.GetString("b11.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b11, resources.GetString("b11.ToolTip1"))
        Me.b11.UseVisualStyleBackColor = False
        '
        'b10
        '
        resources.ApplyResources(Me.b10, "b10")
        Me.b10.BackColor = System.Drawing.Color.Black
        Me.b10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b10.FlatAppearance.BorderSize = 2
        Me.b10.ForeColor = System.Drawing.Color.White
        Me.b10.Name = "b10"
        Me.b10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.b10, resources.GetString("b10.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b10, resources.GetString("b10.ToolTip1"))
        Me.b10.UseVisualStyleBackColor = False
        '
        'b9
        '
        resources.ApplyResources(Me.b9, "b9")
        Me.b9.BackColor = System.Drawing.Color.Black
        Me.b9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b9.FlatAppearance.BorderSize = 2
        Me.b9.ForeColor = System.Drawing.Color.White
        Me.b9.Name = "b9"
        Me.b9.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.b9, resources.GetString("b9.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b9, resources.GetString("b9.ToolTip1"))
        Me.b9.UseVisualStyleBackColor = False
        '
        'b8
        '
        resources.ApplyResources(Me.b8, "b8")
        Me.b8.BackColor = System.Drawing.Color.Black
        Me.b8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b8.FlatAppearance.BorderSize = 2
        Me.b8.ForeColor = System.Drawing.Color.White
        Me.b8.Name = "b8"
        Me.b8.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.b8, resources.GetString("b8.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b8, resources.GetString("b8.ToolTip1"))
        Me.b8.UseVisualStyleBackColor = False
        '
        'b7
        '
        resources.ApplyResources(Me.b7, "b7")
        Me.b7.BackColor = System.Drawing.Color.Black
        Me.b7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b7.FlatAppearance.BorderSize = 2
        Me.b7.ForeColor = System.Drawing.Color.White
        Me.b7.Name = "b7"
        Me.b7.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.b7, resources.GetString("b7.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b7, resources.GetString("b7.ToolTip1"))
        Me.b7.UseVisualStyleBackColor = False
        '
        'b6
        '
        resources.ApplyResources(Me.b6, "b6")
        Me.b6.BackColor = System.Drawing.Color.Black
        Me.b6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b6.FlatAppearance.BorderSize = 2
        Me.b6.ForeColor = System.Drawing.Color.White
        Me.b6.Name = "b6"
        Me.b6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.b6, resources.GetString("b6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b6, resources.GetString("b6.ToolTip1"))
        Me.b6.UseVisualStyleBackColor = False
        '
        'b5
        '
        resources.ApplyResources(Me.b5, "b5")
        Me.b5.BackColor = System.Drawing.Color.Black
        Me.b5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b5.FlatAppearance.BorderSize = 2
        Me.b5.ForeColor = System.Drawing.Color.White
        Me.b5.Name = "b5"
        Me.b5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.b5, resources.GetString("b5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b5, resources.GetString("b5.ToolTip1"))
        Me.b5.UseVisualStyleBackColor = False
        '
        'b4
        '
        resources.ApplyResources(Me.b4, "b4")
        Me.b4.BackColor = System.Drawing.Color.Black
        Me.b4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b4.FlatAppearance.BorderSize = 2
        Me.b4.ForeColor = System.Drawing.Color.White
        Me.b4.Name = "b4"
        Me.b4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.b4, resources.GetString("b4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b4, resources.GetString("b4.ToolTip1"))
        Me.b4.UseVisualStyleBackColor = False
        '
        'b3
        '
        resources.ApplyResources(Me.b3, "b3")
        Me.b3.BackColor = System.Drawing.Color.Black
        Me.b3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b3.FlatAppearance.BorderSize = 2
        Me.b3.ForeColor = System.Drawing.Color.White
        Me.b3.Name = "b3"
        Me.b3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.b3, resources.GetString("b3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b3, resources.GetString("b3.ToolTip1"))
        Me.b3.UseVisualStyleBackColor = False
        '
        'b2
        '
        resources.ApplyResources(Me.b2, "b2")
        Me.b2.BackColor = System.Drawing.Color.Black
        Me.b2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b2.FlatAppearance.BorderSize = 2
        Me.b2.ForeColor = System.Drawing.Color.White
        Me.b2.Name = "b2"
        Me.b2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.b2, resources.GetString("b2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b2, resources.GetString("b2.ToolTip1"))
        Me.b2.UseVisualStyleBackColor = False
        '
        'b1
        '
        resources.ApplyResources(Me.b1, "b1")
        Me.b1.BackColor = System.Drawing.Color.Black
        Me.b1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.b1.FlatAppearance.BorderSize = 2
        Me.b1.ForeColor = System.Drawing.Color.White
        Me.b1.Name = "b1"
        Me.b1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.b1, resources.GetString("b1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b1, resources.GetString("b1.ToolTip1"))
        Me.b1.UseVisualStyleBackColor = False
        '
        'd1
        '
        resources.ApplyResources(Me.d1, "d1")
        Me.d1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d1.FlatAppearance.BorderSize = 2
        Me.d1.Name = "d1"
        Me.d1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.d1, resources.GetString("d1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d1, resources.GetString("d1.ToolTip1"))
        Me.d1.UseVisualStyleBackColor = False
        '
        'd2
        '
        resources.ApplyResources(Me.d2, "d2")
        Me.d2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d2.FlatAppearance.BorderSize = 2
        Me.d2.Name = "d2"
        Me.d2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.d2, resources.GetString("d2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d2, resources.GetString("d2.ToolTip1"))
        Me.d2.UseVisualStyleBackColor = False
        '
        'd3
        '
        resources.ApplyResources(Me.d3, "d3")
        Me.d3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d3.FlatAppearance.BorderSize = 2
        Me.d3.Name = "d3"
        Me.d3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.d3, resources.GetString("d3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d3, resources.GetString("d3.ToolTip1"))
        Me.d3.UseVisualStyleBackColor = False
        '
        'd4
        '
        resources.ApplyResources(Me.d4, "d4")
        Me.d4.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d4.FlatAppearance.BorderSize = 2
        Me.d4.Name = "d4"
        Me.d4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.d4, resources.GetString("d4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d4, resources.GetString("d4.ToolTip1"))
        Me.d4.UseVisualStyleBackColor = False
        '
        'd5
        '
        resources.ApplyResources(Me.d5, "d5")
        Me.d5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d5.FlatAppearance.BorderSize = 2
        Me.d5.Name = "d5"
        Me.d5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.d5, resources.GetString("d5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d5, resources.GetString("d5.ToolTip1"))
        Me.d5.UseVisualStyleBackColor = False
        '
        'd6
        '
        resources.ApplyResources(Me.d6, "d6")
        Me.d6.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d6.FlatAppearance.BorderSize = 2
        Me.d6.Name = "d6"
        Me.d6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.d6, resources.GetString("d6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d6, resources.GetString("d6.ToolTip1"))
        Me.d6.UseVisualStyleBackColor = False
        '
        'd7
        '
        resources.ApplyResources(Me.d7, "d7")
        Me.d7.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d7.FlatAppearance.BorderSize = 2
        Me.d7.Name = "d7"
        Me.d7.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.d7, resources.GetString("d7.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d7, resources.GetString("d7.ToolTip1"))
        Me.d7.UseVisualStyleBackColor = False
        '
        'd8
        '
        resources.ApplyResources(Me.d8, "d8")
        Me.d8.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d8.FlatAppearance.BorderSize = 2
        Me.d8.Name = "d8"
        Me.d8.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.d8, resources.GetString("d8.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d8, resources.GetString("d8.ToolTip1"))
        Me.d8.UseVisualStyleBackColor = False
        '
        'd9
        '
        resources.ApplyResources(Me.d9, "d9")
        Me.d9.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.d9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.d9.FlatAppearance.BorderSize = 2
        Me.d9.Name = "d9"
        Me.d9.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.d9, resources.GetString("d9.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.d9, resources.GetString("d9.ToolTip1"))
        Me.d9.UseVisualStyleBackColor = False
        '
        'labRunner
        '
        resources.ApplyResources(Me.labRunner, "labRunner")
        Me.labRunner.BackColor = System.Drawing.Color.Black
        Me.labRunner.ForeColor = System.Drawing.Color.White
        Me.labRunner.Name = "labRunner"
        Me.ToolTip1.SetToolTip(Me.labRunner, resources.GetString("labRunner.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labRunner, resources.GetString("labRunner.ToolTip1"))
        '
        'lab1
        '
        resources.ApplyResources(Me.lab1, "lab1")
        Me.lab1.BackColor = System.Drawing.Color.Black
        Me.lab1.ForeColor = System.Drawing.Color.White
        Me.lab1.Name = "lab1"
        Me.ToolTip1.SetToolTip(Me.lab1, resources.GetString("lab1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.lab1, resources.GetString("lab1.ToolTip1"))
        '
        'labPots
        '
        resources.ApplyResources(Me.labPots, "labPots")
        Me.labPots.BackColor = System.Drawing.Color.Black
        Me.labPots.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.labPots.ForeColor = System.Drawing.Color.White
        Me.labPots.Name = "labPots"
        Me.ToolTip1.SetToolTip(Me.labPots, resources.GetString("labPots.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labPots, resources.GetString("labPots.ToolTip1"))
        '
        'labMinUnit
        '
        resources.ApplyResources(Me.labMinUnit, "labMinUnit")
        Me.labMinUnit.BackColor = System.Drawing.Color.Black
        Me.labMinUnit.ForeColor = System.Drawing.Color.Brown
        Me.labMinUnit.Name = "labMinUnit"
        Me.ToolTip1.SetToolTip(Me.labMinUnit, resources.GetString("labMinUnit.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labMinUnit, resources.GetString("labMinUnit.ToolTip1"))
        '
        'labMinBet
        '
        resources.ApplyResources(Me.labMinBet, "labMinBet")
        Me.labMinBet.BackColor = System.Drawing.Color.Black
        Me.labMinBet.ForeColor = System.Drawing.Color.Brown
        Me.labMinBet.Name = "labMinBet"
        Me.ToolTip1.SetToolTip(Me.labMinBet, resources.GetString("labMinBet.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.labMinBet, resources.GetString("labMinBet.ToolTip1"))
        '
        'b41
        '
        resources.ApplyResources(Me.b41, "b41")
        Me.b41.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.b41.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b41.FlatAppearance.BorderSize = 2
        Me.b41.Name = "b41"
        Me.b41.Tag = "41"
        Me.ToolTip1.SetToolTip(Me.b41, resources.GetString("b41.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.b41, resources.GetString("b41.ToolTip1"))
        Me.b41.UseVisualStyleBackColor = False
        '
        'T2
        '
        resources.ApplyResources(Me.T2, "T2")
        Me.T2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T2.FlatAppearance.BorderSize = 2
        Me.T2.Name = "T2"
        Me.T2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.T2, resources.GetString("T2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.T2, resources.GetString("T2.ToolTip1"))
        Me.T2.UseVisualStyleBackColor = False
        '
        'grpCashDrawer
        '
        resources.ApplyResources(Me.grpCashDrawer, "grpCashDrawer")
        Me.grpCashDrawer.BackColor = System.Drawing.Color.Black
        Me.grpCashDrawer.Controls.Add(Me.labCashDiff)
        Me.grpCashDrawer.Controls.Add(Me.Label19)
        Me.grpCashDrawer.Controls.Add(Me.labCO)
        Me.grpCashDrawer.Controls.Add(Me.labCC)
        Me.grpCashDrawer.Controls.Add(Me.labCashOpen)
        Me.grpCashDrawer.Controls.Add(Me.labCashCurr)
        Me.grpCashDrawer.ForeColor = System.Drawing.Color.White
        Me.grpCashDrawer.Name = "grpCashDrawer"
        Me.grpCashDrawer.TabStop = False
        Me.ToolTip1.SetToolTip(Me.grpCashDrawer, resources.GetString("grpCashDrawer.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.grpCashDrawer, resources.GetString("grpCashDrawer.ToolTip1"))
        '
        'lstMarkReader
        '
        resources.ApplyResources(Me.lstMarkReader, "lstMarkReader")
        Me.lstMarkReader.BackColor = System.Drawing.Color.Black
        Me.lstMarkReader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMarkReader.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lstMarkReader.ForeColor = System.Drawing.Color.White
        Me.lstMarkReader.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstMarkReader.Name = "lstMarkReader"
        Me.ToolTip2.SetToolTip(Me.lstMarkReader, resources.GetString("lstMarkReader.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.lstMarkReader, resources.GetString("lstMarkReader.ToolTip1"))
        Me.lstMarkReader.UseCompatibleStateImageBehavior = False
        Me.lstMarkReader.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'T5
        '
        resources.ApplyResources(Me.T5, "T5")
        Me.T5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T5.FlatAppearance.BorderSize = 2
        Me.T5.Name = "T5"
        Me.T5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.T5, resources.GetString("T5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.T5, resources.GetString("T5.ToolTip1"))
        Me.T5.UseVisualStyleBackColor = False
        '
        'T3
        '
        resources.ApplyResources(Me.T3, "T3")
        Me.T3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.T3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T3.FlatAppearance.BorderSize = 2
        Me.T3.Name = "T3"
        Me.T3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.T3, resources.GetString("T3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.T3, resources.GetString("T3.ToolTip1"))
        Me.T3.UseVisualStyleBackColor = False
        '
        'btnAllData
        '
        resources.ApplyResources(Me.btnAllData, "btnAllData")
        Me.btnAllData.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnAllData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnAllData.FlatAppearance.BorderSize = 3
        Me.btnAllData.Name = "btnAllData"
        Me.ToolTip1.SetToolTip(Me.btnAllData, resources.GetString("btnAllData.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnAllData, resources.GetString("btnAllData.ToolTip1"))
        Me.btnAllData.UseVisualStyleBackColor = False
        '
        'bX5
        '
        resources.ApplyResources(Me.bX5, "bX5")
        Me.bX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX5.FlatAppearance.BorderSize = 3
        Me.bX5.Name = "bX5"
        Me.bX5.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.bX5, resources.GetString("bX5.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX5, resources.GetString("bX5.ToolTip1"))
        Me.bX5.UseVisualStyleBackColor = False
        '
        'bX4
        '
        resources.ApplyResources(Me.bX4, "bX4")
        Me.bX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX4.FlatAppearance.BorderSize = 3
        Me.bX4.Name = "bX4"
        Me.bX4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.bX4, resources.GetString("bX4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX4, resources.GetString("bX4.ToolTip1"))
        Me.bX4.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCancel.FlatAppearance.BorderSize = 3
        Me.btnCancel.Name = "btnCancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip1"))
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'bX3
        '
        resources.ApplyResources(Me.bX3, "bX3")
        Me.bX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX3.FlatAppearance.BorderSize = 3
        Me.bX3.Name = "bX3"
        Me.bX3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.bX3, resources.GetString("bX3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX3, resources.GetString("bX3.ToolTip1"))
        Me.bX3.UseVisualStyleBackColor = False
        '
        'bX2
        '
        resources.ApplyResources(Me.bX2, "bX2")
        Me.bX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX2.FlatAppearance.BorderSize = 3
        Me.bX2.Name = "bX2"
        Me.bX2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.bX2, resources.GetString("bX2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX2, resources.GetString("bX2.ToolTip1"))
        Me.bX2.UseVisualStyleBackColor = False
        '
        'bX1
        '
        resources.ApplyResources(Me.bX1, "bX1")
        Me.bX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX1.FlatAppearance.BorderSize = 3
        Me.bX1.Name = "bX1"
        Me.bX1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.bX1, resources.GetString("bX1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX1, resources.GetString("bX1.ToolTip1"))
        Me.bX1.UseVisualStyleBackColor = False
        '
        'btnSport4
        '
        resources.ApplyResources(Me.btnSport4, "btnSport4")
        Me.btnSport4.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSport4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSport4.FlatAppearance.BorderSize = 3
        Me.btnSport4.Name = "btnSport4"
        Me.btnSport4.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.btnSport4, resources.GetString("btnSport4.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSport4, resources.GetString("btnSport4.ToolTip1"))
        Me.btnSport4.UseVisualStyleBackColor = False
        '
        'btnSport3
        '
        resources.ApplyResources(Me.btnSport3, "btnSport3")
        Me.btnSport3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSport3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSport3.FlatAppearance.BorderSize = 3
        Me.btnSport3.Name = "btnSport3"
        Me.btnSport3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.btnSport3, resources.GetString("btnSport3.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSport3, resources.GetString("btnSport3.ToolTip1"))
        Me.btnSport3.UseVisualStyleBackColor = False
        '
        'btnSport2
        '
        resources.ApplyResources(Me.btnSport2, "btnSport2")
        Me.btnSport2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSport2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSport2.FlatAppearance.BorderSize = 3
        Me.btnSport2.Name = "btnSport2"
        Me.btnSport2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.btnSport2, resources.GetString("btnSport2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSport2, resources.GetString("btnSport2.ToolTip1"))
        Me.btnSport2.UseVisualStyleBackColor = False
        '
        'btnSport1
        '
        resources.ApplyResources(Me.btnSport1, "btnSport1")
        Me.btnSport1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSport1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSport1.FlatAppearance.BorderSize = 3
        Me.btnSport1.Name = "btnSport1"
        Me.btnSport1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.btnSport1, resources.GetString("btnSport1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSport1, resources.GetString("btnSport1.ToolTip1"))
        Me.btnSport1.UseVisualStyleBackColor = False
        '
        'btnSig2
        '
        resources.ApplyResources(Me.btnSig2, "btnSig2")
        Me.btnSig2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSig2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSig2.FlatAppearance.BorderSize = 3
        Me.btnSig2.Name = "btnSig2"
        Me.btnSig2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.btnSig2, resources.GetString("btnSig2.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSig2, resources.GetString("btnSig2.ToolTip1"))
        Me.btnSig2.UseVisualStyleBackColor = False
        '
        'btnSig1
        '
        resources.ApplyResources(Me.btnSig1, "btnSig1")
        Me.btnSig1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSig1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSig1.FlatAppearance.BorderSize = 3
        Me.btnSig1.Name = "btnSig1"
        Me.btnSig1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.btnSig1, resources.GetString("btnSig1.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSig1, resources.GetString("btnSig1.ToolTip1"))
        Me.btnSig1.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        resources.ApplyResources(Me.btnSubmit, "btnSubmit")
        Me.btnSubmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnSubmit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSubmit.FlatAppearance.BorderSize = 3
        Me.btnSubmit.Name = "btnSubmit"
        Me.ToolTip1.SetToolTip(Me.btnSubmit, resources.GetString("btnSubmit.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnSubmit, resources.GetString("btnSubmit.ToolTip1"))
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'btnResult
        '
        resources.ApplyResources(Me.btnResult, "btnResult")
        Me.btnResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnResult.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnResult.FlatAppearance.BorderSize = 3
        Me.btnResult.Name = "btnResult"
        Me.ToolTip1.SetToolTip(Me.btnResult, resources.GetString("btnResult.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnResult, resources.GetString("btnResult.ToolTip1"))
        Me.btnResult.UseVisualStyleBackColor = False
        '
        'bX6
        '
        resources.ApplyResources(Me.bX6, "bX6")
        Me.bX6.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.bX6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.bX6.FlatAppearance.BorderSize = 3
        Me.bX6.Name = "bX6"
        Me.bX6.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.bX6, resources.GetString("bX6.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.bX6, resources.GetString("bX6.ToolTip1"))
        Me.bX6.UseVisualStyleBackColor = False
        '
        'btnTicket
        '
        resources.ApplyResources(Me.btnTicket, "btnTicket")
        Me.btnTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnTicket.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnTicket.FlatAppearance.BorderSize = 3
        Me.btnTicket.Name = "btnTicket"
        Me.ToolTip1.SetToolTip(Me.btnTicket, resources.GetString("btnTicket.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnTicket, resources.GetString("btnTicket.ToolTip1"))
        Me.btnTicket.UseVisualStyleBackColor = False
        '
        'btnCash
        '
        resources.ApplyResources(Me.btnCash, "btnCash")
        Me.btnCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnCash.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCash.FlatAppearance.BorderSize = 3
        Me.btnCash.Name = "btnCash"
        Me.ToolTip1.SetToolTip(Me.btnCash, resources.GetString("btnCash.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnCash, resources.GetString("btnCash.ToolTip1"))
        Me.btnCash.UseVisualStyleBackColor = False
        '
        'btnScratch
        '
        resources.ApplyResources(Me.btnScratch, "btnScratch")
        Me.btnScratch.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnScratch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnScratch.FlatAppearance.BorderSize = 3
        Me.btnScratch.Name = "btnScratch"
        Me.ToolTip1.SetToolTip(Me.btnScratch, resources.GetString("btnScratch.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnScratch, resources.GetString("btnScratch.ToolTip1"))
        Me.btnScratch.UseVisualStyleBackColor = False
        '
        'btnPotsMode
        '
        resources.ApplyResources(Me.btnPotsMode, "btnPotsMode")
        Me.btnPotsMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnPotsMode.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnPotsMode.FlatAppearance.BorderSize = 3
        Me.btnPotsMode.Name = "btnPotsMode"
        Me.ToolTip1.SetToolTip(Me.btnPotsMode, resources.GetString("btnPotsMode.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnPotsMode, resources.GetString("btnPotsMode.ToolTip1"))
        Me.btnPotsMode.UseVisualStyleBackColor = False
        '
        'btnToolTip
        '
        resources.ApplyResources(Me.btnToolTip, "btnToolTip")
        Me.btnToolTip.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnToolTip.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnToolTip.FlatAppearance.BorderSize = 3
        Me.btnToolTip.Name = "btnToolTip"
        Me.ToolTip1.SetToolTip(Me.btnToolTip, resources.GetString("btnToolTip.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnToolTip, resources.GetString("btnToolTip.ToolTip1"))
        Me.btnToolTip.UseVisualStyleBackColor = False
        '
        'btnTech
        '
        resources.ApplyResources(Me.btnTech, "btnTech")
        Me.btnTech.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnTech.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnTech.FlatAppearance.BorderSize = 3
        Me.btnTech.Name = "btnTech"
        Me.btnTech.Tag = ""
        Me.ToolTip1.SetToolTip(Me.btnTech, resources.GetString("btnTech.ToolTip"))
        Me.ToolTip2.SetToolTip(Me.btnTech, resources.GetString("btnTech.ToolTip1"))
        Me.btnTech.UseVisualStyleBackColor = False
        '
        'NetResize1
        '
        Me.NetResize1.ParentControl = Me
        '
        'TermA
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lstMarkReader)
        Me.Controls.Add(Me.grpCashDrawer)
        Me.Controls.Add(Me.labMinBet)
        Me.Controls.Add(Me.labMinUnit)
        Me.Controls.Add(Me.labBetText)
        Me.Controls.Add(Me.labPots)
        Me.Controls.Add(Me.bRace25)
        Me.Controls.Add(Me.bRace20)
        Me.Controls.Add(Me.lstPoolTotals)
        Me.Controls.Add(Me.bRace24)
        Me.Controls.Add(Me.bRace19)
        Me.Controls.Add(Me.bRace18)
        Me.Controls.Add(Me.bRace23)
        Me.Controls.Add(Me.bRace17)
        Me.Controls.Add(Me.d10)
        Me.Controls.Add(Me.bRace22)
        Me.Controls.Add(Me.d11)
        Me.Controls.Add(Me.bRace16)
        Me.Controls.Add(Me.d12)
        Me.Controls.Add(Me.bRace15)
        Me.Controls.Add(Me.btnBackupBet)
        Me.Controls.Add(Me.bRace21)
        Me.Controls.Add(Me.LabRace)
        Me.Controls.Add(Me.bRace14)
        Me.Controls.Add(Me.labLegs)
        Me.Controls.Add(Me.bRace13)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.bRace12)
        Me.Controls.Add(Me.b41)
        Me.Controls.Add(Me.bRace11)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.bRace10)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.bRace9)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.bRace8)
        Me.Controls.Add(Me.bRace7)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.bRace6)
        Me.Controls.Add(Me.bPlus)
        Me.Controls.Add(Me.bRace5)
        Me.Controls.Add(Me.b40)
        Me.Controls.Add(Me.bRace4)
        Me.Controls.Add(Me.b39)
        Me.Controls.Add(Me.bRace3)
        Me.Controls.Add(Me.b38)
        Me.Controls.Add(Me.bRace2)
        Me.Controls.Add(Me.b37)
        Me.Controls.Add(Me.bRace1)
        Me.Controls.Add(Me.b33)
        Me.Controls.Add(Me.b32)
        Me.Controls.Add(Me.b31)
        Me.Controls.Add(Me.b35)
        Me.Controls.Add(Me.b36)
        Me.Controls.Add(Me.b34)
        Me.Controls.Add(Me.b30)
        Me.Controls.Add(Me.b29)
        Me.Controls.Add(Me.b28)
        Me.Controls.Add(Me.b27)
        Me.Controls.Add(Me.b26)
        Me.Controls.Add(Me.b25)
        Me.Controls.Add(Me.b24)
        Me.Controls.Add(Me.b23)
        Me.Controls.Add(Me.b22)
        Me.Controls.Add(Me.b21)
        Me.Controls.Add(Me.b20)
        Me.Controls.Add(Me.b19)
        Me.Controls.Add(Me.b18)
        Me.Controls.Add(Me.b17)
        Me.Controls.Add(Me.b16)
        Me.Controls.Add(Me.b15)
        Me.Controls.Add(Me.b14)
        Me.Controls.Add(Me.b13)
        Me.Controls.Add(Me.b12)
        Me.Controls.Add(Me.b11)
        Me.Controls.Add(Me.b10)
        Me.Controls.Add(Me.b9)
        Me.Controls.Add(Me.b8)
        Me.Controls.Add(Me.b7)
        Me.Controls.Add(Me.b6)
        Me.Controls.Add(Me.b5)
        Me.Controls.Add(Me.b4)
        Me.Controls.Add(Me.b3)
        Me.Controls.Add(Me.b2)
        Me.Controls.Add(Me.b1)
        Me.Controls.Add(Me.d1)
        Me.Controls.Add(Me.d2)
        Me.Controls.Add(Me.d3)
        Me.Controls.Add(Me.d4)
        Me.Controls.Add(Me.d5)
        Me.Controls.Add(Me.d6)
        Me.Controls.Add(Me.d7)
        Me.Controls.Add(Me.d8)
        Me.Controls.Add(Me.d9)
        Me.Controls.Add(Me.labRunner)
        Me.Controls.Add(Me.lab1)
        Me.Controls.Add(Me.labBalanceATG)
        Me.Controls.Add(Me.btnSoccerSlip)
        Me.Controls.Add(Me.btnXText)
        Me.Controls.Add(Me.btnAllData)
        Me.Controls.Add(Me.bX5)
        Me.Controls.Add(Me.bX4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.bX3)
        Me.Controls.Add(Me.bX2)
        Me.Controls.Add(Me.bX1)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnSport4)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.btnSport3)
        Me.Controls.Add(Me.btnSport2)
        Me.Controls.Add(Me.btnSport1)
        Me.Controls.Add(Me.btnSig2)
        Me.Controls.Add(Me.btnSig1)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.btnResult)
        Me.Controls.Add(Me.bX6)
        Me.Controls.Add(Me.btnTicket)
        Me.Controls.Add(Me.btnCash)
        Me.Controls.Add(Me.btnScratch)
        Me.Controls.Add(Me.btnPotsMode)
        Me.Controls.Add(Me.btnToolTip)
        Me.Controls.Add(Me.btnReg)
        Me.Controls.Add(Me.btnStatform)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnVoucher)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.bT36)
        Me.Controls.Add(Me.bT35)
        Me.Controls.Add(Me.bT34)
        Me.Controls.Add(Me.bT27)
        Me.Controls.Add(Me.bT33)
        Me.Controls.Add(Me.bT26)
        Me.Controls.Add(Me.bT32)
        Me.Controls.Add(Me.bT21)
        Me.Controls.Add(Me.bT25)
        Me.Controls.Add(Me.bT24)
        Me.Controls.Add(Me.bT23)
        Me.Controls.Add(Me.bT22)
        Me.Controls.Add(Me.bT31)
        Me.Controls.Add(Me.bT30)
        Me.Controls.Add(Me.bT29)
        Me.Controls.Add(Me.labCurrentRace)
        Me.Controls.Add(Me.bT28)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labPtm)
        Me.Controls.Add(Me.bP20)
        Me.Controls.Add(Me.bP19)
        Me.Controls.Add(Me.bP18)
        Me.Controls.Add(Me.bP17)
        Me.Controls.Add(Me.bT20)
        Me.Controls.Add(Me.bT19)
        Me.Controls.Add(Me.bT18)
        Me.Controls.Add(Me.bT17)
        Me.Controls.Add(Me.bP16)
        Me.Controls.Add(Me.labAmt)
        Me.Controls.Add(Me.bP15)
        Me.Controls.Add(Me.bT16)
        Me.Controls.Add(Me.bT15)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.bT1)
        Me.Controls.Add(Me.bT7)
        Me.Controls.Add(Me.bT6)
        Me.Controls.Add(Me.bT5)
        Me.Controls.Add(Me.bT4)
        Me.Controls.Add(Me.bT3)
        Me.Controls.Add(Me.bT2)
        Me.Controls.Add(Me.bT14)
        Me.Controls.Add(Me.bT13)
        Me.Controls.Add(Me.bT12)
        Me.Controls.Add(Me.bT11)
        Me.Controls.Add(Me.bT10)
        Me.Controls.Add(Me.bT9)
        Me.Controls.Add(Me.bT8)
        Me.Controls.Add(Me.bP8)
        Me.Controls.Add(Me.bP14)
        Me.Controls.Add(Me.bP13)
        Me.Controls.Add(Me.bP12)
        Me.Controls.Add(Me.bP11)
        Me.Controls.Add(Me.bP10)
        Me.Controls.Add(Me.bP9)
        Me.Controls.Add(Me.bP7)
        Me.Controls.Add(Me.bP6)
        Me.Controls.Add(Me.bP5)
        Me.Controls.Add(Me.bP4)
        Me.Controls.Add(Me.bP3)
        Me.Controls.Add(Me.bP2)
        Me.Controls.Add(Me.bP1)
        Me.Controls.Add(Me.labRac)
        Me.Controls.Add(Me.labBalance)
        Me.Controls.Add(Me.txtTicket)
        Me.Controls.Add(Me.labEventDate)
        Me.Controls.Add(Me.labCrc)
        Me.Controls.Add(Me.labMTP)
        Me.Controls.Add(Me.labTrack)
        Me.Controls.Add(Me.btnCancelLastBet)
        Me.Controls.Add(Me.btnSport5)
        Me.Controls.Add(Me.btnTech)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "TermA"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Tag = "34"
        Me.ToolTip2.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip1"))
        Me.TransparencyKey = System.Drawing.Color.Orange
        Me.grpCashDrawer.ResumeLayout(False)
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
