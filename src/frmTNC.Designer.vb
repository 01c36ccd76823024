<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTNC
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTNC))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.rtbTNC = New System.Windows.Forms.RichTextBox()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.chkAgree = New System.Windows.Forms.CheckBox()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.cmdExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(734, 408)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(162, 36)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'rtbTNC
        '
        Me.rtbTNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.rtbTNC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbTNC.ForeColor = System.Drawing.Color.White
        Me.rtbTNC.Location = New System.Drawing.Point(5, 6)
        Me.rtbTNC.Name = "rtbTNC"
        Me.rtbTNC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbTNC.Size = New System.Drawing.Size(891, 396)
        Me.rtbTNC.TabIndex = 18
        Me.rtbTNC.Text = ""
        '
        'tmrScroll
        '
        Me.tmrScroll.Interval = 500
        '
        'chkAgree
        '
        Me.chkAgree.AutoSize = True
        Me.chkAgree.ForeColor = System.Drawing.Color.White
        Me.chkAgree.Location = New System.Drawing.Point(279, 415)
        Me.chkAgree.Name = "chkAgree"
        Me.chkAgree.Size = New System.Drawing.Size(449, 25)
        Me.chkAgree.TabIndex = 19
        Me.chkAgree.Text = "သုံးစွဲသူ အနေဖြင့် အထက်ဖေါ်ပြပါ အကြောင်းအရာများအား လက်ခံသဘောတူညီမှု ရှိပါသည်။"
        Me.chkAgree.UseVisualStyleBackColor = True
        Me.chkAgree.Visible = False
        '
        'lblPos
        '
        Me.lblPos.AutoSize = True
        Me.lblPos.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblPos.Location = New System.Drawing.Point(12, 415)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(44, 21)
        Me.lblPos.TabIndex = 20
        Me.lblPos.Text = "Label1"
        Me.lblPos.Visible = False
        '
        'frmTNC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 450)
        Me.Controls.Add(Me.lblPos)
        Me.Controls.Add(Me.chkAgree)
        Me.Controls.Add(Me.rtbTNC)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Pyidaungsu", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmTNC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Z2U T&C"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdExit As Button
    Friend WithEvents rtbTNC As RichTextBox
    Friend WithEvents tmrScroll As Timer
    Friend WithEvents chkAgree As CheckBox
    Friend WithEvents lblPos As Label
End Class
