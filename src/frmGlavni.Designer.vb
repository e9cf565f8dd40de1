<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlavni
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuCena = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGrupa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRoditelj = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBoravak = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPromene = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKartica = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpisakZ = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFaktura = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKraj = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCena, Me.mnuGrupa, Me.mnuRoditelj, Me.mnuBoravak, Me.mnuPromene, Me.mnuKartica, Me.mnuSpisakZ, Me.mnuFaktura, Me.mnuKraj})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(760, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuCena
        '
        Me.mnuCena.Name = "mnuCena"
        Me.mnuCena.Text = "&Cene"
        '
        'mnuGrupa
        '
        Me.mnuGrupa.Name = "mnuGrupa"
        Me.mnuGrupa.Text = "&Grupe"
        '
        'mnuRoditelj
        '
        Me.mnuRoditelj.Name = "mnuRoditelj"
        Me.mnuRoditelj.Text = "&Roditelji"
        '
        'mnuBoravak
        '
        Me.mnuBoravak.Name = "mnuBoravak"
        Me.mnuBoravak.Text = "&Boravak"
        '
        'mnuPromene
        '
        Me.mnuPromene.Name = "mnuPromene"
        Me.mnuPromene.Text = "&Promene"
        '
        'mnuKartica
        '
        Me.mnuKartica.Name = "mnuKartica"
        Me.mnuKartica.Text = "K&artica"
        '
        'mnuSpisakZ
        '
        Me.mnuSpisakZ.Name = "mnuSpisakZ"
        Me.mnuSpisakZ.Text = "&Spisak"
        '
        'mnuFaktura
        '
        Me.mnuFaktura.Name = "mnuFaktura"
        Me.mnuFaktura.Text = "&Fakture"
        '
        'mnuKraj
        '
        Me.mnuKraj.Name = "mnuKraj"
        Me.mnuKraj.Text = "&Kraj"
        '
        'frmGlavni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmGlavni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OBDANISTE"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuCena As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrupa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoditelj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBoravak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPromene As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKartica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpisakZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFaktura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKraj As System.Windows.Forms.ToolStripMenuItem
End Class
