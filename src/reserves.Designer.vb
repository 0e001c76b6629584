Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reserves
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.lstReserves = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lstReserves
        '
        Me.lstReserves.FormattingEnabled = True
        Me.lstReserves.Location = New System.Drawing.Point(59, 55)
        Me.lstReserves.Name = "lstReserves"
        Me.lstReserves.Size = New System.Drawing.Size(149, 342)
        Me.lstReserves.TabIndex = 522
        '
        'Reserves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 452)
        Me.Controls.Add(Me.lstReserves)
        Me.Name = "Reserves"
        Me.Text = "Reserves"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstReserves As System.Windows.Forms.ListBox

End Class
