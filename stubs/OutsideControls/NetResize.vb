' Stand-in for Softgroup NetResize (outside control, not served by any registry): scales the parent
' form's controls and fonts in proportion to the form's size, never below MinimumSize.
Namespace Softgroup.NetResize

    Public Class License
        Public Shared LicenseName As String
        Public Shared LicenseUser As String
        Public Shared LicenseKey As String
    End Class

    Public Class NetResize
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private WithEvents parentX As Control
        Private baseSize As Size
        Private ReadOnly bounds As New Dictionary(Of Control, Rectangle)
        Private ReadOnly fonts As New Dictionary(Of Control, Font)

        Public Property MinimumSize As Size

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentControl As Control
            Get
                Return parentX
            End Get
            Set(ByVal value As Control)
                parentX = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Takes the layout the designer built as the one that scale 1 shows.</summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If parentX Is Nothing Then Exit Sub
            baseSize = parentX.ClientSize
            bounds.Clear() : fonts.Clear()
            Remember(parentX)
        End Sub

        Private Sub Remember(ByVal p As Control)
            For Each c As Control In p.Controls
                bounds(c) = c.Bounds
                fonts(c) = c.Font
                Remember(c)
            Next
        End Sub

        Private Sub parentX_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles parentX.Resize
            If baseSize.Width = 0 OrElse baseSize.Height = 0 Then Exit Sub
            Dim w As Integer = Math.Max(parentX.ClientSize.Width, MinimumSize.Width)
            Dim h As Integer = Math.Max(parentX.ClientSize.Height, MinimumSize.Height)
            Dim sx As Single = CSng(w / baseSize.Width), sy As Single = CSng(h / baseSize.Height)
            parentX.SuspendLayout()
            For Each c As Control In bounds.Keys
                Dim r As Rectangle = bounds(c)
                c.SetBounds(CInt(r.X * sx), CInt(r.Y * sy), CInt(r.Width * sx), CInt(r.Height * sy))
                Dim f As Font = fonts(c)
                c.Font = New Font(f.FontFamily, Math.Max(1.0F, f.Size * Math.Min(sx, sy)), f.Style, f.Unit)
            Next
            parentX.ResumeLayout()
        End Sub
    End Class
End Namespace
