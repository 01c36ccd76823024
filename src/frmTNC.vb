''' <summary>
''' Shows the text from sTNC in a rich text box and uses a timer to poll the box's vertical scroll
''' position through user32 calls. The agree check box appears only while the reader is scrolled to
''' the end. Checking it changes the button caption, and the button then saves agreement to settings
''' and opens the main form. With the caption "Exit", the button ends the program. Double-clicking
''' the form toggles a label that shows the raw scroll numbers.
''' </summary>
Public Class frmTNC
    Public Const SB_HORZ = 0
    Public Const SB_VERT = 1
    Public Declare Function GetScrollRange Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nBar As Integer, ByRef lpMinPos As Integer, ByRef lpMaxPos As Integer) As Boolean
    Public Declare Function GetScrollPos Lib "user32.dll" (ByVal hWnd As Integer, ByVal nBar As Integer) As Integer
    Private Sub frmTNC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' The caption doubles as state: any caption other than "Exit" means agreement was given.
        If cmdExit.Text = "Exit" Then
            End
        Else
            My.Settings.agree = True
            My.Settings.Save()
            Me.Hide()
            frmMain.Show()
        End If

    End Sub
    Public Function chkSPos() As Boolean
        Dim Min As Integer = 0
        Dim Max As Integer = 0
        Dim ScrollPos As Integer
        Dim chk As Boolean = False
        If GetScrollRange(rtbTNC.Handle, SB_VERT, Min, Max) Then
            ScrollPos = GetScrollPos(rtbTNC.Handle, SB_VERT)
            ' With Max 1000 and a client height of 300, s is 700, so a position of 701 or more
            ' counts as the end.
            Dim s As Integer = Max - rtbTNC.ClientSize.Height
            lblPos.Text = ScrollPos & " " & Min & " " & Max
            ' The end is reached when the position passes the range maximum less one page (the
            ' box's height); text that needs no scrolling passes at once.
            If ScrollPos > s Then chk = True
        End If
        Return chk
    End Function

    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        If chkSPos() = True Then
            chkAgree.Visible = True
        Else
            ' Scrolling away from the end clears the agreement, so the reader must scroll down
            ' again before checking.
            chkAgree.Checked = False
            chkAgree.Visible = False
            cmdExit.Text = "Exit"
        End If
    End Sub

    Private Sub chkAgree_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgree.CheckedChanged
        If chkAgree.Checked = True Then
            cmdExit.Text = "သဘောတူပါသည်။"
        End If
    End Sub

    Private Sub frmTNC_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        rtbTNC.Text = sTNC
        cmdExit.Select()
        ' Polling starts only after the text is loaded into the box.
        tmrScroll.Enabled = True
    End Sub

    Private Sub frmTNC_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        If lblPos.Visible = True Then

            lblPos.Visible = False
        Else

            lblPos.Visible = True
        End If
    End Sub
End Class
