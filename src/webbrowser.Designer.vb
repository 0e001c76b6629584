<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class webBrowser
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
        Me.components = New System.ComponentModel.Container
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnSubm = New System.Windows.Forms.PictureBox
        Me.btnHome = New System.Windows.Forms.PictureBox
        Me.btnRefr = New System.Windows.Forms.PictureBox
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.btnForw = New System.Windows.Forms.PictureBox
        Me.btnBack = New System.Windows.Forms.PictureBox
        Me.moveImage = New System.Windows.Forms.PictureBox
        Me.lblHeader = New System.Windows.Forms.Label
        Me.NetResize1 = New Softgroup.NetResize.NetResize(Me.components)
        CType(Me.btnSubm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnForw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 46)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(701, 20)
        Me.TextBox1.TabIndex = 470
        '
        'btnSubm
        '
        Me.btnSubm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSubm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnSubm.Image = Global.Terminals.My.Resources.Resources.iSEARCH
        Me.btnSubm.ImageLocation = ""
        Me.btnSubm.Location = New System.Drawing.Point(253, 3)
        Me.btnSubm.Name = "btnSubm"
        Me.btnSubm.Padding = New System.Windows.Forms.Padding(4)
        Me.btnSubm.Size = New System.Drawing.Size(43, 39)
        Me.btnSubm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnSubm.TabIndex = 473
        Me.btnSubm.TabStop = False
        Me.btnSubm.Tag = "1"
        '
        'btnHome
        '
        Me.btnHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnHome.Image = Global.Terminals.My.Resources.Resources.iHOME
        Me.btnHome.ImageLocation = ""
        Me.btnHome.Location = New System.Drawing.Point(205, 3)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Padding = New System.Windows.Forms.Padding(4)
        Me.btnHome.Size = New System.Drawing.Size(43, 39)
        Me.btnHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnHome.TabIndex = 472
        Me.btnHome.TabStop = False
        Me.btnHome.Tag = "1"
        '
        'btnRefr
        '
        Me.btnRefr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRefr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnRefr.Image = Global.Terminals.My.Resources.Resources.iREFRESH
        Me.btnRefr.ImageLocation = ""
        Me.btnRefr.Location = New System.Drawing.Point(156, 3)
        Me.btnRefr.Name = "btnRefr"
        Me.btnRefr.Padding = New System.Windows.Forms.Padding(4)
        Me.btnRefr.Size = New System.Drawing.Size(43, 39)
        Me.btnRefr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnRefr.TabIndex = 471
        Me.btnRefr.TabStop = False
        Me.btnRefr.Tag = "1"
        '
        'btnStop
        '
        Me.btnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnStop.Image = Global.Terminals.My.Resources.Resources.iSTOP
        Me.btnStop.ImageLocation = ""
        Me.btnStop.Location = New System.Drawing.Point(107, 3)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Padding = New System.Windows.Forms.Padding(4)
        Me.btnStop.Size = New System.Drawing.Size(43, 39)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnStop.TabIndex = 469
        Me.btnStop.TabStop = False
        Me.btnStop.Tag = "1"
        '
        'btnForw
        '
        Me.btnForw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnForw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnForw.Image = Global.Terminals.My.Resources.Resources.iFORWARD
        Me.btnForw.ImageLocation = ""
        Me.btnForw.Location = New System.Drawing.Point(58, 3)
        Me.btnForw.Name = "btnForw"
        Me.btnForw.Padding = New System.Windows.Forms.Padding(4)
        Me.btnForw.Size = New System.Drawing.Size(43, 39)
        Me.btnForw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnForw.TabIndex = 468
        Me.btnForw.TabStop = False
        Me.btnForw.Tag = "1"
        '
        'btnBack
        '
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnBack.Image = Global.Terminals.My.Resources.Resources.iBACK
        Me.btnBack.ImageLocation = ""
        Me.btnBack.Location = New System.Drawing.Point(9, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Padding = New System.Windows.Forms.Padding(4)
        Me.btnBack.Size = New System.Drawing.Size(43, 39)
        Me.btnBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnBack.TabIndex = 467
        Me.btnBack.TabStop = False
        Me.btnBack.Tag = "1"
        '
        'moveImage
        '
        Me.moveImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moveImage.ErrorImage = Nothing
        Me.moveImage.Image = Global.Terminals.My.Resources.Resources.Close
        Me.moveImage.InitialImage = Nothing
        Me.moveImage.Location = New System.Drawing.Point(691, 2)
        Me.moveImage.Name = "moveImage"
        Me.moveImage.Size = New System.Drawing.Size(32, 28)
        Me.moveImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.moveImage.TabIndex = 474
        Me.moveImage.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeader.BackColor = System.Drawing.Color.DarkRed
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(302, 3)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(391, 27)
        Me.lblHeader.TabIndex = 475
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NetResize1
        '
        Me.NetResize1.ParentControl = Me
        '
        'webBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(725, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.moveImage)
        Me.Controls.Add(Me.btnSubm)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.btnRefr)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnForw)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblHeader)
        Me.Name = "webBrowser"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.TopMost = True
        CType(Me.btnSubm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnForw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBack As System.Windows.Forms.PictureBox
    Friend WithEvents btnForw As System.Windows.Forms.PictureBox
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnRefr As System.Windows.Forms.PictureBox
    Friend WithEvents btnHome As System.Windows.Forms.PictureBox
    Friend WithEvents btnSubm As System.Windows.Forms.PictureBox
    Friend WithEvents moveImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents NetResize1 As Softgroup.NetResize.NetResize
End Class
