''' <summary>
''' The jobs of the two forms, each from the program's start. Needs a display (Xvfb here).
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Opens frmMain as the program does. Its Load reads INI\main.ini beside the exe through a path
    ''' that, under Mono, lacks its leading "/" (see the README), so the start runs from /.
    ''' </summary>
    Private Shared Function StartMain() As frmMain
        ' Only on Unix is the working directory changed; elsewhere it stays as the test runner set
        ' it.
        If Environment.OSVersion.Platform = PlatformID.Unix Then Environment.CurrentDirectory = "/"
        Dim frm As New frmMain
        ' Showing the form, not just creating it, is what raises Load, so the settings are read
        ' only from here on.
        frm.Show()
        Return frm
    End Function

    ''' <summary>Raises a control's KeyUp or Click as a key press or a click does.</summary>
    Private Shared Sub Raise(ctl As Control, handler As String, e As EventArgs)
        ' GetMethod finds Control's protected OnKeyUp or OnClick, so the form's handlers run as on
        ' real input, with no window needing focus; a misspelt name makes GetMethod return Nothing
        ' and Invoke then throws.
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub

    <Fact>
    Public Sub StartReadsTheShippedSettings()
        Using frm As frmMain = StartMain()
            Assert.Equal("普通車", frm.rd0.Text)
            Assert.True(frm.rd0.Checked)
            Assert.False(frm.rd1.Visible)
            Assert.Equal(FormWindowState.Normal, frm.WindowState)
            ' Comparing as Uri rather than as text lets the two addresses match in their
            ' normalised forms.
            Assert.Equal(New Uri(cMain.defUri), frm.WebView21.Source)
            Assert.StartsWith("https://", cMain.defUri)
        End Using
    End Sub

    <Fact>
    Public Sub DistanceShowsTheFareOfTheChosenTable()
        Using frm As frmMain = StartMain()
            frm.TextDistance.Text = "2"
            ' These values fit kilometres on table 0 as set in ClassMainTests: 2000 m gives 500 +
            ' ceil(904 / 255) = 4 steps of 100, so 900 yen, and 12500 m gives 45 steps, so 5,000
            ' yen.
            Assert.Equal("900", frm.LabPrice.Text)
            frm.TextDistance.Text = "12.5"
            Assert.Equal("5,000", frm.LabPrice.Text)
            ' cMain is shared, so this change outlives the test; checking rd1 afterwards shows the
            ' fare is computed from cMain, not from values copied at Load.
            cMain.taxi_Start_cost(1) = 700
            frm.rd1.Checked = True
            Assert.Equal("700", frm.LabPrice.Text)
            frm.TextDistance.Text = "2km"
            Assert.Equal("", frm.LabPrice.Text)
            frm.TextDistance.Text = "0"
            Assert.Equal("", frm.LabPrice.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOrF1ClearsTheDistance()
        Using frm As frmMain = StartMain()
            frm.TextDistance.Text = "2"
            Raise(frm.TextDistance, "OnClick", EventArgs.Empty)
            Assert.Equal("", frm.TextDistance.Text)
            frm.TextDistance.Text = "2"
            ' Focus is moved away first, so the last check proves that F1 puts it back on
            ' TextDistance.
            frm.BtnSetting.Focus()
            Raise(frm.WebView21, "OnKeyUp", New KeyEventArgs(Keys.F2))
            Assert.Equal("2", frm.TextDistance.Text)
            Raise(frm.WebView21, "OnKeyUp", New KeyEventArgs(Keys.F1))
            Assert.Equal("", frm.TextDistance.Text)
            Assert.True(frm.TextDistance.Focused)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultPositionGoesBackAndClears()
        Using frm As frmMain = StartMain()
            Dim home As Uri = frm.WebView21.Source
            frm.WebView21.CoreWebView2.Navigate("https://example.org/elsewhere")
            frm.TextDistance.Text = "2"
            frm.BtnDefPos.PerformClick()
            Assert.Equal(home, frm.WebView21.Source)
            Assert.Equal("", frm.TextDistance.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingShowsTheStoredValues()
        ' Table 1 and windowMax are set in cMain before frmSetting is created, as its boxes are
        ' filled from cMain.
        cMain.taxi_Name(1) = "個人"
        cMain.taxi_Start_dis(1) = 1000
        cMain.taxi_Start_cost(1) = 600
        cMain.taxi_End_add(1) = 200
        cMain.taxi_End_cost(1) = 80
        cMain.windowMax = 2
        Using frm As New frmSetting
            frm.Show()
            Assert.Equal("個人", frm.TextName1.Text)
            Assert.Equal("1000", frm.TextStartDis1.Text)
            Assert.Equal("600", frm.TextStartCost1.Text)
            Assert.Equal("200", frm.TextEndAdd1.Text)
            Assert.Equal("80", frm.TextEndCost1.Text)
            Assert.True(frm.chWindowMax.Checked)
        End Using
    End Sub

End Class
