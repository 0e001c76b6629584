<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BetPad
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
        Me.pad3 = New System.Windows.Forms.Button()
        Me.pad1 = New System.Windows.Forms.Button()
        Me.pad6 = New System.Windows.Forms.Button()
        Me.pad5 = New System.Windows.Forms.Button()
        Me.pad4 = New System.Windows.Forms.Button()
        Me.pad9 = New System.Windows.Forms.Button()
        Me.pad8 = New System.Windows.Forms.Button()
        Me.pad7 = New System.Windows.Forms.Button()
        Me.padPeriod = New System.Windows.Forms.Button()
        Me.pad2 = New System.Windows.Forms.Button()
        Me.pad0 = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.moveImage = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New System.Windows.Forms.Label()
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pad3
        '
        Me.pad3.BackColor = System.Drawing.Color.Black
        Me.pad3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad3.FlatAppearance.BorderSize = 2
        Me.pad3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad3.ForeColor = System.Drawing.Color.White
        Me.pad3.Location = New System.Drawing.Point(139, 163)
        Me.pad3.Name = "pad3"
        Me.pad3.Size = New System.Drawing.Size(60, 60)
        Me.pad3.TabIndex = 474
        Me.pad3.Tag = "3"
        Me.pad3.Text = "3"
        Me.pad3.UseVisualStyleBackColor = False
        '
        'pad1
        '
        Me.pad1.BackColor = System.Drawing.Color.Black
        Me.pad1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad1.FlatAppearance.BorderSize = 2
        Me.pad1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad1.ForeColor = System.Drawing.Color.White
        Me.pad1.Location = New System.Drawing.Point(7, 163)
        Me.pad1.Name = "pad1"
        Me.pad1.Size = New System.Drawing.Size(60, 60)
        Me.pad1.TabIndex = 472
        Me.pad1.Tag = "1"
        Me.pad1.Text = "1"
        Me.pad1.UseVisualStyleBackColor = False
        '
        'pad6
        '
        Me.pad6.BackColor = System.Drawing.Color.Black
        Me.pad6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad6.FlatAppearance.BorderSize = 2
        Me.pad6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad6.ForeColor = System.Drawing.Color.White
        Me.pad6.Location = New System.Drawing.Point(139, 97)
        Me.pad6.Name = "pad6"
        Me.pad6.Size = New System.Drawing.Size(60, 60)
        Me.pad6.TabIndex = 471
        Me.pad6.Tag = "6"
        Me.pad6.Text = "6"
        Me.pad6.UseVisualStyleBackColor = False
        '
        'pad5
        '
        Me.pad5.BackColor = System.Drawing.Color.Black
        Me.pad5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad5.FlatAppearance.BorderSize = 2
        Me.pad5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad5.ForeColor = System.Drawing.Color.White
        Me.pad5.Location = New System.Drawing.Point(73, 97)
        Me.pad5.Name = "pad5"
        Me.pad5.Size = New System.Drawing.Size(60, 60)
        Me.pad5.TabIndex = 470
        Me.pad5.Tag = "5"
        Me.pad5.Text = "5"
        Me.pad5.UseVisualStyleBackColor = False
        '
        'pad4
        '
        Me.pad4.BackColor = System.Drawing.Color.Black
        Me.pad4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad4.FlatAppearance.BorderSize = 2
        Me.pad4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad4.ForeColor = System.Drawing.Color.White
        Me.pad4.Location = New System.Drawing.Point(7, 97)
        Me.pad4.Name = "pad4"
        Me.pad4.Size = New System.Drawing.Size(60, 60)
        Me.pad4.TabIndex = 469
        Me.pad4.Tag = "4"
        Me.pad4.Text = "4"
        Me.pad4.UseVisualStyleBackColor = False
        '
        'pad9
        '
        Me.pad9.BackColor = System.Drawing.Color.Black
        Me.pad9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad9.FlatAppearance.BorderSize = 2
        Me.pad9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad9.ForeColor = System.Drawing.Color.White
        Me.pad9.Location = New System.Drawing.Point(139, 31)
        Me.pad9.Name = "pad9"
        Me.pad9.Size = New System.Drawing.Size(60, 60)
        Me.pad9.TabIndex = 468
        Me.pad9.Tag = "9"
        Me.pad9.Text = "9"
        Me.pad9.UseVisualStyleBackColor = False
        '
        'pad8
        '
        Me.pad8.BackColor = System.Drawing.Color.Black
        Me.pad8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad8.FlatAppearance.BorderSize = 2
        Me.pad8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad8.ForeColor = System.Drawing.Color.White
        Me.pad8.Location = New System.Drawing.Point(73, 31)
        Me.pad8.Name = "pad8"
        Me.pad8.Size = New System.Drawing.Size(60, 60)
        Me.pad8.TabIndex = 467
        Me.pad8.Tag = "8"
        Me.pad8.Text = "8"
        Me.pad8.UseVisualStyleBackColor = False
        '
        'pad7
        '
        Me.pad7.BackColor = System.Drawing.Color.Black
        Me.pad7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad7.FlatAppearance.BorderSize = 2
        Me.pad7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad7.ForeColor = System.Drawing.Color.White
        Me.pad7.Location = New System.Drawing.Point(7, 31)
        Me.pad7.Name = "pad7"
        Me.pad7.Size = New System.Drawing.Size(60, 60)
        Me.pad7.TabIndex = 466
        Me.pad7.Tag = "7"
        Me.pad7.Text = "7"
        Me.pad7.UseVisualStyleBackColor = False
        '
        'padPeriod
        '
        Me.padPeriod.BackColor = System.Drawing.Color.Black
        Me.padPeriod.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.padPeriod.FlatAppearance.BorderSize = 2
        Me.padPeriod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.padPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.padPeriod.ForeColor = System.Drawing.Color.White
        Me.padPeriod.Location = New System.Drawing.Point(7, 229)
        Me.padPeriod.Name = "padPeriod"
        Me.padPeriod.Size = New System.Drawing.Size(60, 60)
        Me.padPeriod.TabIndex = 475
        Me.padPeriod.Tag = "1"
        Me.padPeriod.Text = "."
        Me.padPeriod.UseVisualStyleBackColor = False
        '
        'pad2
        '
        Me.pad2.BackColor = System.Drawing.Color.Black
        Me.pad2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad2.FlatAppearance.BorderSize = 2
        Me.pad2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad2.ForeColor = System.Drawing.Color.White
        Me.pad2.Location = New System.Drawing.Point(73, 163)
        Me.pad2.Name = "pad2"
        Me.pad2.Size = New System.Drawing.Size(60, 60)
        Me.pad2.TabIndex = 476
        Me.pad2.Tag = "2"
        Me.pad2.Text = "2"
        Me.pad2.UseVisualStyleBackColor = False
        '
        'pad0
        '
        Me.pad0.BackColor = System.Drawing.Color.Black
        Me.pad0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pad0.FlatAppearance.BorderSize = 2
        Me.pad0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pad0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pad0.ForeColor = System.Drawing.Color.White
        Me.pad0.Location = New System.Drawing.Point(73, 229)
        Me.pad0.Name = "pad0"
        Me.pad0.Size = New System.Drawing.Size(60, 60)
        Me.pad0.TabIndex = 477
        Me.pad0.Tag = "0"
        Me.pad0.Text = "0"
        Me.pad0.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnClear.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnClear.FlatAppearance.BorderSize = 2
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(139, 229)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 60)
        Me.btnClear.TabIndex = 479
        Me.btnClear.Tag = ""
        Me.btnClear.Text = "C"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'moveImage
        '
        Me.moveImage.Image = My.Resources.Resources.Close
        Me.moveImage.Location = New System.Drawing.Point(174, 0)
        Me.moveImage.Name = "moveImage"
        Me.moveImage.Size = New System.Drawing.Size(32, 28)
        Me.moveImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.moveImage.TabIndex = 481
        Me.moveImage.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.DarkRed
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(-1, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(207, 27)
        Me.lblHeader.TabIndex = 480
        Me.lblHeader.Text = "BET AMOUNT"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BetPad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(205, 295)
        Me.ControlBox = False
        Me.Controls.Add(Me.moveImage)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.pad0)
        Me.Controls.Add(Me.pad2)
        Me.Controls.Add(Me.padPeriod)
        Me.Controls.Add(Me.pad3)
        Me.Controls.Add(Me.pad1)
        Me.Controls.Add(Me.pad6)
        Me.Controls.Add(Me.pad5)
        Me.Controls.Add(Me.pad4)
        Me.Controls.Add(Me.pad9)
        Me.Controls.Add(Me.pad8)
        Me.Controls.Add(Me.pad7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "BetPad"
        Me.TopMost = True
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pad3 As System.Windows.Forms.Button
    Friend WithEvents pad1 As System.Windows.Forms.Button
    Friend WithEvents pad6 As System.Windows.Forms.Button
    Friend WithEvents pad5 As System.Windows.Forms.Button
    Friend WithEvents pad4 As System.Windows.Forms.Button
    Friend WithEvents pad9 As System.Windows.Forms.Button
    Friend WithEvents pad8 As System.Windows.Forms.Button
    Friend WithEvents pad7 As System.Windows.Forms.Button
    Friend WithEvents padPeriod As System.Windows.Forms.Button
    Friend WithEvents pad2 As System.Windows.Forms.Button
    Friend WithEvents pad0 As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents moveImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
End Class
