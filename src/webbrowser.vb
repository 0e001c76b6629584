Option Compare Text
''' <summary>
''' Top-most window without a control box; the page itself opens in the system browser, not inside
''' this form.
''' </summary>
Public Class webBrowser

    ''' <summary>
    ''' Holds the address handed to the system browser; it is public so it can be set before the
    ''' form is shown, and btnSubm_Click overwrites it with each submitted address.
    ''' </summary>
    Public url$ = "http://www.terminalvendor.example"
    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Load runs only the first time the instance is shown, so hiding and re-showing the form does
    ''' not open url again.
    ''' </summary>
    Private Sub webBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Back, forward and stop start disabled.
        enableButtons(False)
        If url.Contains("http://") Then
            Process.Start(url)
        End If
    End Sub

    ''' <summary>
    ''' Sets the back, forward and stop buttons together; refresh, home and submit are left as they
    ''' are.
    ''' </summary>
    Sub enableButtons(ByVal b As Boolean)
        btnBack.Enabled = b
        btnForw.Enabled = b
        btnStop.Enabled = b
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
    End Sub

    Private Sub btnForw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnForw.Click
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
    End Sub

    Private Sub btnRefr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefr.Click
    End Sub

    Private Sub WebBrowser1_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WebBrowser1_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' Stop is enabled only while a page loads: Navigating turns it on and completion turns it
        ' off.
        btnStop.Enabled = False
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs)

    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        btnStop.Enabled = True
        ' This = comparison follows Option Compare Text, so "/NAVCANCL.HTM" also hides the form.
        If e.Url.AbsolutePath = "/navcancl.htm" Then
            Me.Hide()
        End If

    End Sub

    Private Sub btnSubm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubm.Click
        url = TextBox1.Text
        If Not url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) AndAlso Not url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            ' The prefix goes onto the raw text box value, which url also holds at this point.
            url = "http://" & TextBox1.Text
        End If
        ' The address opens in the system's default handler, not in this form.
        Process.Start(url)
    End Sub

    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
    End Sub

    Private Sub LblHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseUp, lblHeader.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
        End If
    End Sub

    Private Sub LblHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseDown, lblHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
        End If
    End Sub

    Private Sub LblHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveImage.MouseMove, lblHeader.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
        End If
    End Sub

    ''' <summary>
    ''' Hide keeps the instance and its url alive for the next Show.
    ''' </summary>
    Private Sub moveImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles moveImage.Click
        Me.Hide()
    End Sub

End Class
