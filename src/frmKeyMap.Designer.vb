<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyMap
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKeyMap))
        Me.txtBump15 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtBump14 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtBump13 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtBump12 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtBump11 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtBump10 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtBump9 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtBump8 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtBump7 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtBump6 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtBump5 = New System.Windows.Forms.TextBox
        Me.txtExit = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBlack = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnKeyboardDefault = New System.Windows.Forms.Button
        Me.txtBump4 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBump3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBump2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBump1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAutoFade = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPatch = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTimeDown = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTimeUp = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtBump15
        '
        Me.txtBump15.Location = New System.Drawing.Point(199, 215)
        Me.txtBump15.Name = "txtBump15"
        Me.txtBump15.Size = New System.Drawing.Size(47, 20)
        Me.txtBump15.TabIndex = 21
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(147, 218)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "Bump 15:"
        '
        'txtBump14
        '
        Me.txtBump14.Location = New System.Drawing.Point(199, 193)
        Me.txtBump14.Name = "txtBump14"
        Me.txtBump14.Size = New System.Drawing.Size(47, 20)
        Me.txtBump14.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(147, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Bump 14:"
        '
        'txtBump13
        '
        Me.txtBump13.Location = New System.Drawing.Point(199, 171)
        Me.txtBump13.Name = "txtBump13"
        Me.txtBump13.Size = New System.Drawing.Size(47, 20)
        Me.txtBump13.TabIndex = 19
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(147, 174)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Bump 13:"
        '
        'txtBump12
        '
        Me.txtBump12.Location = New System.Drawing.Point(199, 149)
        Me.txtBump12.Name = "txtBump12"
        Me.txtBump12.Size = New System.Drawing.Size(47, 20)
        Me.txtBump12.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(147, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Bump 12:"
        '
        'txtBump11
        '
        Me.txtBump11.Location = New System.Drawing.Point(199, 127)
        Me.txtBump11.Name = "txtBump11"
        Me.txtBump11.Size = New System.Drawing.Size(47, 20)
        Me.txtBump11.TabIndex = 17
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(147, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Bump 11:"
        '
        'txtBump10
        '
        Me.txtBump10.Location = New System.Drawing.Point(199, 105)
        Me.txtBump10.Name = "txtBump10"
        Me.txtBump10.Size = New System.Drawing.Size(47, 20)
        Me.txtBump10.TabIndex = 16
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(147, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Bump 10:"
        '
        'txtBump9
        '
        Me.txtBump9.Location = New System.Drawing.Point(199, 83)
        Me.txtBump9.Name = "txtBump9"
        Me.txtBump9.Size = New System.Drawing.Size(47, 20)
        Me.txtBump9.TabIndex = 15
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(147, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Bump 9:"
        '
        'txtBump8
        '
        Me.txtBump8.Location = New System.Drawing.Point(199, 61)
        Me.txtBump8.Name = "txtBump8"
        Me.txtBump8.Size = New System.Drawing.Size(47, 20)
        Me.txtBump8.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(147, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "Bump 8:"
        '
        'txtBump7
        '
        Me.txtBump7.Location = New System.Drawing.Point(199, 39)
        Me.txtBump7.Name = "txtBump7"
        Me.txtBump7.Size = New System.Drawing.Size(47, 20)
        Me.txtBump7.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(147, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "Bump 7:"
        '
        'txtBump6
        '
        Me.txtBump6.Location = New System.Drawing.Point(199, 17)
        Me.txtBump6.Name = "txtBump6"
        Me.txtBump6.Size = New System.Drawing.Size(47, 20)
        Me.txtBump6.TabIndex = 12
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(147, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Bump 6:"
        '
        'txtBump5
        '
        Me.txtBump5.Location = New System.Drawing.Point(73, 237)
        Me.txtBump5.Name = "txtBump5"
        Me.txtBump5.Size = New System.Drawing.Size(47, 20)
        Me.txtBump5.TabIndex = 11
        '
        'txtExit
        '
        Me.txtExit.Location = New System.Drawing.Point(73, 127)
        Me.txtExit.Name = "txtExit"
        Me.txtExit.Size = New System.Drawing.Size(47, 20)
        Me.txtExit.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Exit:"
        '
        'txtBlack
        '
        Me.txtBlack.Location = New System.Drawing.Point(73, 105)
        Me.txtBlack.Name = "txtBlack"
        Me.txtBlack.Size = New System.Drawing.Size(47, 20)
        Me.txtBlack.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Black:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 240)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Bump 5:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnKeyboardDefault)
        Me.GroupBox1.Controls.Add(Me.txtBump15)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtBump14)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtBump13)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtBump12)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtBump11)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtBump10)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtBump9)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtBump8)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtBump7)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtBump6)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtBump5)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtBump4)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtBump3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtBump2)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtBump1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtAutoFade)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtPatch)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtTimeDown)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtTimeUp)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtExit)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtBlack)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(259, 302)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Keyboard Shortcuts"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(134, 272)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(53, 23)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnKeyboardDefault
        '
        Me.btnKeyboardDefault.Location = New System.Drawing.Point(193, 273)
        Me.btnKeyboardDefault.Name = "btnKeyboardDefault"
        Me.btnKeyboardDefault.Size = New System.Drawing.Size(53, 23)
        Me.btnKeyboardDefault.TabIndex = 22
        Me.btnKeyboardDefault.Text = "Default"
        Me.btnKeyboardDefault.UseVisualStyleBackColor = True
        '
        'txtBump4
        '
        Me.txtBump4.Location = New System.Drawing.Point(73, 215)
        Me.txtBump4.Name = "txtBump4"
        Me.txtBump4.Size = New System.Drawing.Size(47, 20)
        Me.txtBump4.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 218)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Bump 4:"
        '
        'txtBump3
        '
        Me.txtBump3.Location = New System.Drawing.Point(73, 193)
        Me.txtBump3.Name = "txtBump3"
        Me.txtBump3.Size = New System.Drawing.Size(47, 20)
        Me.txtBump3.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Bump 3:"
        '
        'txtBump2
        '
        Me.txtBump2.Location = New System.Drawing.Point(73, 171)
        Me.txtBump2.Name = "txtBump2"
        Me.txtBump2.Size = New System.Drawing.Size(47, 20)
        Me.txtBump2.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Bump 2:"
        '
        'txtBump1
        '
        Me.txtBump1.Location = New System.Drawing.Point(73, 149)
        Me.txtBump1.Name = "txtBump1"
        Me.txtBump1.Size = New System.Drawing.Size(47, 20)
        Me.txtBump1.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Bump 1:"
        '
        'txtAutoFade
        '
        Me.txtAutoFade.Location = New System.Drawing.Point(73, 83)
        Me.txtAutoFade.Name = "txtAutoFade"
        Me.txtAutoFade.Size = New System.Drawing.Size(47, 20)
        Me.txtAutoFade.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Auto Fade:"
        '
        'txtPatch
        '
        Me.txtPatch.Location = New System.Drawing.Point(73, 61)
        Me.txtPatch.Name = "txtPatch"
        Me.txtPatch.Size = New System.Drawing.Size(47, 20)
        Me.txtPatch.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Patch:"
        '
        'txtTimeDown
        '
        Me.txtTimeDown.Location = New System.Drawing.Point(73, 39)
        Me.txtTimeDown.Name = "txtTimeDown"
        Me.txtTimeDown.Size = New System.Drawing.Size(47, 20)
        Me.txtTimeDown.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Time Down:"
        '
        'txtTimeUp
        '
        Me.txtTimeUp.Location = New System.Drawing.Point(73, 17)
        Me.txtTimeUp.Name = "txtTimeUp"
        Me.txtTimeUp.Size = New System.Drawing.Size(47, 20)
        Me.txtTimeUp.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Time Up:"
        '
        'frmKeyMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 311)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKeyMap"
        Me.Text = "Key Map"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBump15 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtBump14 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtBump13 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBump12 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtBump11 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtBump10 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtBump9 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtBump8 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBump7 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtBump6 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtBump5 As System.Windows.Forms.TextBox
    Friend WithEvents txtExit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBlack As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnKeyboardDefault As System.Windows.Forms.Button
    Friend WithEvents txtBump4 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBump3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBump2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBump1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAutoFade As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPatch As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtTimeDown As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTimeUp As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button

End Class
