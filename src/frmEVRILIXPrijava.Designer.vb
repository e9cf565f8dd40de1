<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEVRILIXPrijava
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEVRILIXPrijava))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T0 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdOdustani = New System.Windows.Forms.Button()
        Me.NovGodina = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.numLock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CapsLock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Datum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSPut = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdKorisnik = New System.Windows.Forms.Button()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(1, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 16
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.SystemColors.Window
        Me.T0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(143, 8)
        Me.T0.MaxLength = 8
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(42, 20)
        Me.T0.TabIndex = 0
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.T2.Location = New System.Drawing.Point(143, 66)
        Me.T2.MaxLength = 14
        Me.T2.Name = "T2"
        Me.T2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(105, 20)
        Me.T2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(4, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "LOZINKA"
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Enabled = False
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.T1.Location = New System.Drawing.Point(143, 41)
        Me.T1.MaxLength = 8
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(105, 20)
        Me.T1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "KORISNICKO IME"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.Transparent
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHELP.Location = New System.Drawing.Point(74, 104)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(487, 24)
        Me.lblHELP.TabIndex = 12
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F8=nova firma   F12=kraj rada   TAB=kret" & _
            "anje"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(2, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "GODINA RADA"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(4, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(559, 1)
        Me.Label7.TabIndex = 27
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(407, 212)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(74, 40)
        Me.cmdOK.TabIndex = 31
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdOdustani
        '
        Me.cmdOdustani.Location = New System.Drawing.Point(487, 212)
        Me.cmdOdustani.Name = "cmdOdustani"
        Me.cmdOdustani.Size = New System.Drawing.Size(74, 40)
        Me.cmdOdustani.TabIndex = 32
        Me.cmdOdustani.Text = "&Odustani"
        Me.cmdOdustani.UseVisualStyleBackColor = True
        '
        'NovGodina
        '
        Me.NovGodina.Location = New System.Drawing.Point(406, 259)
        Me.NovGodina.Name = "NovGodina"
        Me.NovGodina.Size = New System.Drawing.Size(74, 40)
        Me.NovGodina.TabIndex = 33
        Me.NovGodina.Text = "Otvaranje godine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.NovGodina.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.numLock, Me.CapsLock, Me.Datum, Me.TSPut})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 311)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(575, 22)
        Me.StatusStrip1.TabIndex = 34
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'numLock
        '
        Me.numLock.Name = "numLock"
        Me.numLock.Size = New System.Drawing.Size(59, 17)
        Me.numLock.Text = "NumLock"
        '
        'CapsLock
        '
        Me.CapsLock.Name = "CapsLock"
        Me.CapsLock.Size = New System.Drawing.Size(58, 17)
        Me.CapsLock.Text = "CapsLock"
        '
        'Datum
        '
        Me.Datum.Name = "Datum"
        Me.Datum.Size = New System.Drawing.Size(43, 17)
        Me.Datum.Text = "Datum"
        '
        'TSPut
        '
        Me.TSPut.Name = "TSPut"
        Me.TSPut.Size = New System.Drawing.Size(0, 17)
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.SkyBlue
        Me.ListBox1.ColumnWidth = 50
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox1.Enabled = False
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 19
        Me.ListBox1.Location = New System.Drawing.Point(324, 8)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(240, 80)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 35
        '
        'cmdKorisnik
        '
        Me.cmdKorisnik.Location = New System.Drawing.Point(486, 259)
        Me.cmdKorisnik.Name = "cmdKorisnik"
        Me.cmdKorisnik.Size = New System.Drawing.Size(74, 40)
        Me.cmdKorisnik.TabIndex = 36
        Me.cmdKorisnik.Text = "Novi korisnik"
        Me.cmdKorisnik.UseVisualStyleBackColor = True
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(4, 34)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(315, 1)
        Me.Line1.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(494, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "28.10.14"
        '
        'frmEVRILIXPrijava
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(575, 333)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdKorisnik)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.NovGodina)
        Me.Controls.Add(Me.cmdOdustani)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Line1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEVRILIXPrijava"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRIJAVA"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdOdustani As System.Windows.Forms.Button
    Friend WithEvents NovGodina As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents numLock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CapsLock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Datum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TSPut As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdKorisnik As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
