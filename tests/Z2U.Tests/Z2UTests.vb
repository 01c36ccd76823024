' Forms run under Xvfb; each test shows what it needs and pumps the message loop while it waits.
Public Class Z2UTests
    ''' <summary>
    ''' These are the application's own saved settings, which persist between runs, so the tests
    ''' compare against values read at their start rather than against fixed numbers.
    ''' </summary>
    Private ReadOnly Settings As Global.Z2U.My.MySettings = Global.Z2U.My.MySettings.Default
    Private ReadOnly Forms As Global.Z2U.My.MyProject.MyForms = Global.Z2U.My.MyProject.Forms

    ' Text from code points written in hex, e.g. "1019 102C".
    Private Shared Function U(sHex As String) As String
        ' Splits on single spaces and turns each hex token into one UTF-16 char, so "1019 102C"
        ' gives two characters.
        Return String.Concat(Array.ConvertAll(sHex.Split(" "c), Function(h) ChrW(Convert.ToInt32(h, 16))))
    End Function

    Private Shared Function WaitFor(bDone As Func(Of Boolean)) As Boolean
        ' Polls for up to 5 seconds, pumping messages so that timers and form events can run on
        ' this thread.
        Dim tEnd = Date.Now.AddSeconds(5)
        While Not bDone() AndAlso Date.Now < tEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' Checks once more, so a condition that comes true right at the deadline still passes.
        Return bDone()
    End Function

    ''' <summary>
    ''' Subclasses MyApplication so the test can call the protected OnCreateMainForm and read
    ''' MainForm, with the agree setting choosing which form it builds.
    ''' </summary>
    Private Class StartProbe
        Inherits Global.Z2U.My.MyApplication
        Function MainFormFor(bAgree As Boolean) As Form
            Global.Z2U.My.MySettings.Default.agree = bAgree
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub StartOpensTermsUntilAgreedThenMainWindow()
        Dim probe As New StartProbe()
        Assert.IsType(Of frmTNC)(probe.MainFormFor(False))
        Assert.IsType(Of frmMain)(probe.MainFormFor(True))
    End Sub

    ''' <summary>
    ''' Each row pairs Zawgyi input with the expected Unicode. The last row holds only code points
    ''' below 1000, so no rule changes it.
    ''' </summary>
    <Theory>
    <InlineData("103B 1019 1014 1039 1019 102C", "1019 103C 1014 103A 1019 102C")>
    <InlineData("1031 1000 103A 102C 1004 1039 1038", "1000 103B 1031 102C 1004 103A 1038")>
    <InlineData("103B 1015 100A 1039 1031 1011 102C 1004 1039 1005 102F", "1015 103C 100A 103A 1011 1031 102C 1004 103A 1005 102F")>
    <InlineData("1019 1002 1064 101C 102C 1015 102B", "1019 1004 103A 1039 1002 101C 102C 1015 102B")>
    <InlineData("1000 1019 107B 102C", "1000 1019 1039 1018 102C")>
    <InlineData("108F 102D 102F 1004 1039 1004 1036", "1014 102D 102F 1004 103A 1004 1036")>
    <InlineData("1000 107D 103C 1014 1039", "1000 103B 103D 1014 103A")>
    <InlineData("1005 1036 102F", "1005 102F 1036")>
    <InlineData("1010 1004 1039 1037", "1010 1004 1037 103A")>
    <InlineData("1031 1040 1038 20 1041 1040", "101D 1031 1038 20 1041 1040")>
    <InlineData("5A 32 55 20 32 30 32 36 A", "5A 32 55 20 32 30 32 36 A")>
    Sub ConversionRules(sZawgyi As String, sUnicode As String)
        Assert.Equal(U(sUnicode), sZ2U(U(sZawgyi)))
    End Sub

    <Fact>
    Sub ScrollGateShowsAgreeOnlyPastTheThreshold()
        Using f As New frmTNC()
            f.Show()
            ' The scroll gate is checked by tmrScroll, so the test waits until the terms are
            ' loaded and the timer is running.
            Assert.True(WaitFor(Function() f.rtbTNC.Text = sTNC AndAlso f.tmrScroll.Enabled))
            Assert.False(f.chkSPos())
            f.rtbTNC.SelectionStart = f.rtbTNC.TextLength
            f.rtbTNC.ScrollToCaret()
            Assert.True(WaitFor(Function() f.chkAgree.Visible))
            Assert.True(f.chkSPos())
            f.chkAgree.Checked = True
            f.rtbTNC.SelectionStart = 0
            f.rtbTNC.ScrollToCaret()
            ' Scrolling back up above the threshold hides and unchecks chkAgree again, and the
            ' button goes back to Exit.
            Assert.True(WaitFor(Function() Not f.chkAgree.Visible))
            Assert.False(f.chkAgree.Checked)
            Assert.Equal("Exit", f.cmdExit.Text)
        End Using
    End Sub

    <Fact>
    Sub AgreeingSavesAgreeAndShowsMainWindow()
        ' Cleared first, so the assert after the click proves that agreeing saved it.
        Settings.agree = False
        Using f As New frmTNC()
            f.Show()
            f.chkAgree.Checked = True
            ' Ticking the box changes the button from Exit to a Burmese label.
            Assert.Equal("သဘောတူပါသည်။", f.cmdExit.Text)
            f.cmdExit.PerformClick()
            Assert.True(Settings.agree)
            Assert.False(f.Visible)
            Assert.True(Forms.frmMain.Visible)
        End Using
        ' frmMain comes from My.Forms as a default instance, so it is closed here to keep later
        ' tests from finding it open.
        Forms.frmMain.Close()
    End Sub

    <Fact>
    Sub DoubleClickTogglesPositionReadout()
        Using f As New frmTNC()
            ' OnMouseDoubleClick is protected, so reflection calls it directly instead of
            ' simulating real clicks.
            Dim click = GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            f.Show()
            click.Invoke(f, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            Assert.True(f.lblPos.Visible)
            click.Invoke(f, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            Assert.False(f.lblPos.Visible)
        End Using
    End Sub

    <Fact>
    Sub ConvertCountsAndTellsTheTotals()
        Dim f = Forms.frmMain
        Dim nCount = Settings.conCount, dSize = Settings.conSize
        f.Show()
        f.txtZawgyi.Text = U("103B 1019 1014 1039 1019 102C")
        f.cmdConvert.PerformClick()
        Assert.Equal(U("1019 103C 1014 103A 1019 102C"), f.txtUnicode.Text)
        Assert.Equal(nCount + 1, Settings.conCount)
        ' The six test code points take 3 UTF-8 bytes each, 18 bytes in all, compared to 9 decimal
        ' places.
        Assert.Equal(dSize + 18 / 1024, Settings.conSize, 9)
        Assert.True(Forms.frmAnnounce.Visible)
        Assert.Contains("Conversions: " & Settings.conCount, Forms.frmAnnounce.lblAnnounce.Text)
        Assert.False(f.txtZawgyi.Visible)
        Assert.True(f.tmrMain.Enabled)

        ' Held in a variable because, once the form is disposed, My.Forms would hand back a new
        ' instance instead of this one.
        Dim notice = Forms.frmAnnounce
        notice.cmdExit.PerformClick()
        Assert.False(f.tmrMain.Enabled)
        Assert.True(f.txtZawgyi.Visible AndAlso f.cmdConvert.Visible)
        Assert.True(notice.IsDisposed)
        f.Close()
    End Sub

    <Fact>
    Sub EmptyInputCountsNothingAndTheNoticeClosesByItself()
        Dim f = Forms.frmMain
        Dim nCount = Settings.conCount
        f.Show()
        ' Empty input takes the early exit in cmdConvert_Click, so nothing is counted and only the
        ' notice is shown.
        f.txtZawgyi.Text = ""
        f.cmdConvert.PerformClick()
        Assert.Equal(nCount, Settings.conCount)
        Dim notice = Forms.frmAnnounce
        Assert.Contains("no text", notice.lblAnnounce.Text)
        ' Shortened so the timer's tick, which closes the notice, comes well inside the 5 seconds
        ' of WaitFor.
        f.tmrMain.Interval = 100
        Assert.True(WaitFor(Function() notice.IsDisposed))
        Assert.False(f.tmrMain.Enabled)
        Assert.True(f.cmdExit.Visible)
        f.Close()
    End Sub
End Class
