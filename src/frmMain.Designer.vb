<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtZawgyi = New System.Windows.Forms.TextBox()
        Me.txtUnicode = New System.Windows.Forms.TextBox()
        Me.cmdConvert = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'txtZawgyi
        '
        Me.txtZawgyi.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.txtZawgyi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZawgyi.ForeColor = System.Drawing.Color.White
        Me.txtZawgyi.Location = New System.Drawing.Point(5, 6)
        Me.txtZawgyi.Multiline = True
        Me.txtZawgyi.Name = "txtZawgyi"
        Me.txtZawgyi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZawgyi.Size = New System.Drawing.Size(891, 195)
        Me.txtZawgyi.TabIndex = 0
        '
        'txtUnicode
        '
        Me.txtUnicode.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.txtUnicode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnicode.ForeColor = System.Drawing.Color.White
        Me.txtUnicode.Location = New System.Drawing.Point(5, 207)
        Me.txtUnicode.Multiline = True
        Me.txtUnicode.Name = "txtUnicode"
        Me.txtUnicode.ReadOnly = True
        Me.txtUnicode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUnicode.Size = New System.Drawing.Size(891, 195)
        Me.txtUnicode.TabIndex = 1
        '
        'cmdConvert
        '
        Me.cmdConvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.cmdConvert.FlatAppearance.BorderSize = 0
        Me.cmdConvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvert.ForeColor = System.Drawing.Color.White
        Me.cmdConvert.Location = New System.Drawing.Point(566, 408)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(162, 36)
        Me.cmdConvert.TabIndex = 2
        Me.cmdConvert.Text = "Convert"
        Me.cmdConvert.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(734, 408)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(162, 36)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'tmrMain
        '
        Me.tmrMain.Interval = 3000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 450)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdConvert)
        Me.Controls.Add(Me.txtUnicode)
        Me.Controls.Add(Me.txtZawgyi)
        Me.Font = New System.Drawing.Font("Pyidaungsu", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Z2U"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtZawgyi As TextBox
    Friend WithEvents txtUnicode As TextBox
    Friend WithEvents cmdConvert As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents tmrMain As Timer
End Class
