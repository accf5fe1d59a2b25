''' <summary>
''' Works out a taxi fare next to a web view. The distance typed in kilometres goes, with the
''' checked taxi type, to cMain.TaxiCostCheck, and the result is shown formatted. The web view opens
''' cMain.defUri. Load reads cMain settings and fills the radio labels before the web view starts.
''' fLoad turns True only once the view has navigated, and it gates radio-driven recalculation and
''' the clear-on-close step.
''' </summary>
Public Class frmMain
    Private fLoad As Boolean = False
    Private Async Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The window stays until the browsing data is cleared, then closes; before the web view is
        ' ready (fLoad False) there is no CoreWebView2 to clear.
        If fLoad Then
            e.Cancel = True
            ' Clearing the flag first lets the Me.Close below go through instead of being
            ' cancelled again.
            fLoad = False
            Await ClosingAsync()
            Me.Close()
        End If
    End Sub
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tPath As String = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.GetName().CodeBase)
        cMain.MainPath = Mid(tPath, 7, tPath.Length) & "\"
        LabPrice.Text = ""
        TextDistance.Text = ""
        cMain.InitLoad()
        If cMain.windowMax <> 0 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        radioLoad()
        InitializeAsync()
    End Sub
    Private Sub radioLoad()
        rd0.Text = cMain.taxi_Name(0)
        rd1.Text = cMain.taxi_Name(1)
        ' A blank second name hides that option, so only type 0 can be picked.
        If rd1.Text = "" Then
            rd1.Visible = False
        Else
            rd1.Visible = True
        End If
        rd0.Checked = True
    End Sub
    Private Sub TextDistance_TextChanged(sender As Object, e As EventArgs) Handles TextDistance.TextChanged
        PriceCheck()
    End Sub
    Private Sub PriceCheck()
        If IsNumeric(TextDistance.Text) Then
            Dim tType As Integer = 0
            If rd1.Checked Then
                tType = 1
            End If
            ' Kilometres become whole metres, so "2.5" gives 2500; non-numeric text never reaches
            ' here.
            Dim dis As Double = TextDistance.Text
            Dim price As Integer = cMain.TaxiCostCheck(tType, CInt(dis * 1000))
            If price > 0 Then
                ' A price of 0 or less shows nothing.
                LabPrice.Text = price.ToString("0,0")
            Else
                LabPrice.Text = ""
            End If
        Else
            LabPrice.Text = ""
        End If
    End Sub
    Private Sub TextDistance_Click(sender As Object, e As EventArgs) Handles TextDistance.Click
        TextDistance.ImeMode = ImeMode.Off
        TextDistance.Text = ""
    End Sub
    Private Sub frmMain_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
    End Sub

    Private Sub WebView21_KeyUp(sender As Object, e As KeyEventArgs) Handles WebView21.KeyUp
        If e.KeyCode = Keys.F1 Then
            TextDistance.ImeMode = ImeMode.Off
            TextDistance.Text = ""
            TextDistance.Focus()
        End If
    End Sub
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles BtnSetting.Click
        ' The dialog is shown the current address, and afterwards the settings and radio labels
        ' are reloaded.
        Dim tUri As String = WebView21.Source.AbsoluteUri
        Dim frmSet As frmSetting = New frmSetting
        frmSet.TextUrl.Text = tUri
        frmSet.ShowDialog()
        cMain.InitLoad()
        radioLoad()
        frmSet.Dispose()
    End Sub

    Private Sub BtnDefPos_Click(sender As Object, e As EventArgs) Handles BtnDefPos.Click
        Try
            ' Before initialization CoreWebView2 is Nothing, so this throws and the click does
            ' nothing.
            WebView21.CoreWebView2.Navigate(cMain.defUri)
            TextDistance.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    Private Sub rd_CheckedChanged(sender As Object, e As EventArgs) Handles rd0.CheckedChanged, rd1.CheckedChanged
        ' Checks set by radioLoad during Load do not recompute until the web view is ready.
        If fLoad Then
            PriceCheck()
        End If
    End Sub
    Private Async Function ClosingAsync() As Task
        Await WebView21.CoreWebView2.Profile.ClearBrowsingDataAsync
    End Function
    Private Async Sub InitializeAsync()
        Await WebView21.EnsureCoreWebView2Async()
        WebView21.CoreWebView2.Settings.IsPasswordAutosaveEnabled = True
        WebView21.CoreWebView2.Navigate(cMain.defUri)
        ' The flag is set last, after navigation has started.
        fLoad = True
    End Sub
End Class
