<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class betView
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
        Me.labtxt = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labtxt
        '
        Me.labtxt.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labtxt.ForeColor = System.Drawing.Color.White
        Me.labtxt.Location = New System.Drawing.Point(1, 0)
        Me.labtxt.Name = "labtxt"
        Me.labtxt.Size = New System.Drawing.Size(967, 30)
        Me.labtxt.TabIndex = 52
        Me.labtxt.Tag = "16"
        Me.labtxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'betView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(969, 31)
        Me.ControlBox = False
        Me.Controls.Add(Me.labtxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "betView"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labtxt As System.Windows.Forms.Label
End Class
