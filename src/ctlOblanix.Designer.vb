<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlOblanix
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOblanixBets = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dgvOblanix = New System.Windows.Forms.DataGridView()
        Me.btnOblanixHistory = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnCloseOblanixInfo = New System.Windows.Forms.Button()
        CType(Me.dgvOblanix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOblanixBets
        '
        Me.btnOblanixBets.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnOblanixBets.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnOblanixBets.FlatAppearance.BorderSize = 3
        Me.btnOblanixBets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOblanixBets.Font = New System.Drawing.Font("Corbel", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOblanixBets.ForeColor = System.Drawing.Color.White
        Me.btnOblanixBets.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOblanixBets.Location = New System.Drawing.Point(221, 4)
        Me.btnOblanixBets.Name = "btnOblanixBets"
        Me.btnOblanixBets.Size = New System.Drawing.Size(78, 62)
        Me.btnOblanixBets.TabIndex = 539
        Me.btnOblanixBets.Tag = "3"
        Me.btnOblanixBets.Text = "BETS"
        Me.btnOblanixBets.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOblanixBets.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(1, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 16)
        Me.Label13.TabIndex = 538
        Me.Label13.Text = "INFORMATION"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvOblanix
        '
        Me.dgvOblanix.BackgroundColor = System.Drawing.Color.Black
        Me.dgvOblanix.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvOblanix.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOblanix.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOblanix.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvOblanix.Location = New System.Drawing.Point(6, 72)
        Me.dgvOblanix.Name = "dgvOblanix"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOblanix.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvOblanix.RowHeadersVisible = False
        Me.dgvOblanix.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOblanix.Size = New System.Drawing.Size(393, 761)
        Me.dgvOblanix.TabIndex = 537
        '
        'btnOblanixHistory
        '
        Me.btnOblanixHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnOblanixHistory.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnOblanixHistory.FlatAppearance.BorderSize = 3
        Me.btnOblanixHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOblanixHistory.Font = New System.Drawing.Font("Corbel", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOblanixHistory.ForeColor = System.Drawing.Color.White
        Me.btnOblanixHistory.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOblanixHistory.Location = New System.Drawing.Point(140, 4)
        Me.btnOblanixHistory.Name = "btnOblanixHistory"
        Me.btnOblanixHistory.Size = New System.Drawing.Size(78, 62)
        Me.btnOblanixHistory.TabIndex = 536
        Me.btnOblanixHistory.Tag = "3"
        Me.btnOblanixHistory.Text = "HISTORY"
        Me.btnOblanixHistory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOblanixHistory.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 16)
        Me.Label9.TabIndex = 535
        Me.Label9.Text = "ACCOUNT"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCloseOblanixInfo
        '
        Me.btnCloseOblanixInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCloseOblanixInfo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnCloseOblanixInfo.FlatAppearance.BorderSize = 4
        Me.btnCloseOblanixInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseOblanixInfo.Font = New System.Drawing.Font("Corbel", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseOblanixInfo.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCloseOblanixInfo.Location = New System.Drawing.Point(322, -1)
        Me.btnCloseOblanixInfo.Name = "btnCloseOblanixInfo"
        Me.btnCloseOblanixInfo.Size = New System.Drawing.Size(30, 27)
        Me.btnCloseOblanixInfo.TabIndex = 534
        Me.btnCloseOblanixInfo.Text = "X"
        Me.btnCloseOblanixInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCloseOblanixInfo.UseVisualStyleBackColor = False
        '
        'ctlOblanix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.btnOblanixBets)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dgvOblanix)
        Me.Controls.Add(Me.btnOblanixHistory)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnCloseOblanixInfo)
        Me.Name = "ctlOblanix"
        Me.Size = New System.Drawing.Size(405, 839)
        CType(Me.dgvOblanix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOblanixBets As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dgvOblanix As System.Windows.Forms.DataGridView
    Friend WithEvents btnOblanixHistory As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnCloseOblanixInfo As System.Windows.Forms.Button
End Class
