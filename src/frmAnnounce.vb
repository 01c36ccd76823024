''' <summary>
''' Exit handler stops frmMain's timer, calls controlShowHide(True) on it, then disposes this form.
''' </summary>
Public Class frmAnnounce
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        frmMain.tmrMain.Enabled = False
        frmMain.controlShowHide(True)
        MyBase.Dispose()
    End Sub
End Class
