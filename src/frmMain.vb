''' <summary>
''' Converts the Zawgyi text in txtZawgyi through sZ2U into txtUnicode, adds one conversion and the
''' input's size in KB to the saved settings, and shows the new totals in frmAnnounce. Every notice
''' hides the four controls and starts tmrMain. The timer's tick presses the notice's own OK, which,
''' as the tests show, stops the timer and brings the controls back.
''' </summary>
Public Class frmMain
    Private Sub cmdConvert_Click(sender As Object, e As EventArgs) Handles cmdConvert.Click
        If txtZawgyi.Text.Trim() = "" Then
            showAnnounce("There is no text to convert.")
            Exit Sub
        End If
        txtUnicode.Text = sZ2U(txtZawgyi.Text)
        ' The size is that of the input, not the output: six Burmese code points of 3 UTF-8 bytes
        ' each give 18/1024 ≈ 0.02 KB.
        Dim dSize As Double = System.Text.Encoding.UTF8.GetByteCount(txtZawgyi.Text) / 1024
        My.Settings.conCount += 1
        My.Settings.conSize += dSize
        ' End skips the save on shutdown, so the counts are saved now.
        My.Settings.Save()
        showAnnounce("Converted " & dSize.ToString("0.00") & " KB to Unicode." & vbCrLf & vbCrLf &
                     "Conversions: " & My.Settings.conCount & vbCrLf &
                     "Converted in all: " & My.Settings.conSize.ToString("0.00") & " KB")
    End Sub

    Private Sub showAnnounce(sText As String)
        controlShowHide(False)
        frmAnnounce.lblAnnounce.Text = sText
        frmAnnounce.Show()
        tmrMain.Enabled = True
    End Sub

    Public Sub controlShowHide(bShow As Boolean)
        txtZawgyi.Visible = bShow
        txtUnicode.Visible = bShow
        cmdConvert.Visible = bShow
        cmdExit.Visible = bShow
    End Sub

    Private Sub tmrMain_Tick(sender As Object, e As EventArgs) Handles tmrMain.Tick
        ' Closes the notice by itself, the way its OK does.
        frmAnnounce.cmdExit.PerformClick()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        End
    End Sub
End Class
