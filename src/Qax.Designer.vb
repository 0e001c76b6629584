Option Compare Text
Option Explicit On 
Partial Class Qax
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Buttons2 As System.Windows.Forms.Button
    Friend WithEvents Buttons1 As System.Windows.Forms.Button
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Buttons2 = New System.Windows.Forms.Button
        Me.Buttons1 = New System.Windows.Forms.Button
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.lblHeader = New System.Windows.Forms.Label
        Me.RosCalendar1 = New Rosnet.rosCalendar
        Me.txtIn = New System.Windows.Forms.RichTextBox
        Me.moveImage = New System.Windows.Forms.PictureBox
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Buttons2
        '
        Me.Buttons2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Buttons2.FlatAppearance.BorderColor = System.Drawing.Color.Brown
        Me.Buttons2.FlatAppearance.BorderSize = 4
        Me.Buttons2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttons2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttons2.ForeColor = System.Drawing.Color.White
        Me.Buttons2.Location = New System.Drawing.Point(203, 416)
        Me.Buttons2.Name = "Buttons2"
        Me.Buttons2.Size = New System.Drawing.Size(196, 40)
        Me.Buttons2.TabIndex = 9
        Me.Buttons2.Text = "Buttons2"
        Me.Buttons2.UseVisualStyleBackColor = False
        '
        'Buttons1
        '
        Me.Buttons1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Buttons1.FlatAppearance.BorderColor = System.Drawing.Color.Brown
        Me.Buttons1.FlatAppearance.BorderSize = 4
        Me.Buttons1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttons1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttons1.ForeColor = System.Drawing.Color.White
        Me.Buttons1.Location = New System.Drawing.Point(4, 416)
        Me.Buttons1.Name = "Buttons1"
        Me.Buttons1.Size = New System.Drawing.Size(196, 40)
        Me.Buttons1.TabIndex = 8
        Me.Buttons1.Text = "Buttons1"
        Me.Buttons1.UseVisualStyleBackColor = False
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.White
        Me.txtOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOut.ForeColor = System.Drawing.Color.Black
        Me.txtOut.Location = New System.Drawing.Point(3, 393)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(400, 20)
        Me.txtOut.TabIndex = 7
        Me.txtOut.Text = "TextBox1"
        Me.txtOut.WordWrap = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.DarkRed
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(1, 1)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(391, 27)
        Me.lblHeader.TabIndex = 10
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RosCalendar1
        '
        Me.RosCalendar1.currentDate = New Date(2008, 2, 22, 11, 14, 3, 31)
        Me.RosCalendar1.Location = New System.Drawing.Point(8, 24)
        Me.RosCalendar1.Name = "RosCalendar1"
        Me.RosCalendar1.showLeapYear = False
        Me.RosCalendar1.Size = New System.Drawing.Size(392, 384)
        Me.RosCalendar1.TabIndex = 13
        '
        'txtIn
        '
        Me.txtIn.BackColor = System.Drawing.Color.Black
        Me.txtIn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIn.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtIn.Location = New System.Drawing.Point(3, 31)
        Me.txtIn.Name = "txtIn"
        Me.txtIn.Size = New System.Drawing.Size(400, 382)
        Me.txtIn.TabIndex = 14
        Me.txtIn.Text = "RichTextBox1"
        '
        'moveImage
        '
        Me.moveImage.ErrorImage = Nothing
        Me.moveImage.Image = My.Resources.Resources.move
        Me.moveImage.InitialImage = Nothing
        Me.moveImage.Location = New System.Drawing.Point(371, 1)
        Me.moveImage.Name = "moveImage"
        Me.moveImage.Size = New System.Drawing.Size(32, 28)
        Me.moveImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.moveImage.TabIndex = 0
        Me.moveImage.TabStop = False
        '
        'Qax
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(403, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.moveImage)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.txtIn)
        Me.Controls.Add(Me.Buttons2)
        Me.Controls.Add(Me.Buttons1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(900, 100)
        Me.Name = "Qax"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        CType(Me.moveImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RosCalendar1 As Rosnet.rosCalendar
    Friend WithEvents txtIn As System.Windows.Forms.RichTextBox
    Friend WithEvents moveImage As System.Windows.Forms.PictureBox

End Class
