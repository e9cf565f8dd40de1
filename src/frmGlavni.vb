''' <summary>
''' The program's main menu: on load it shows the login form modally and stays open only when that
''' login left Prijavljen set. Each menu item then opens one work or print form with ShowDialog, so
''' the menu waits until that form closes, and Kraj closes the menu itself.
''' </summary>
Public Class frmGlavni
    Private Sub frmGlavni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ShowDialog blocks until the login form closes, so Prijavljen is read below only after
        ' the login has finished.
        frmEVRILIXPrijava.ShowDialog()
        ' Under Mono the login enables this form again only when it closes; NovGodina disposes it,
        ' and a disabled form ignores Close.
        Me.Enabled = True
        ' Without a successful login the menu closes from its own Load.
        If Not Prijavljen Then Me.Close()
    End Sub

    Private Sub mnuCena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCena.Click
        frmCena.ShowDialog()
    End Sub

    Private Sub mnuGrupa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrupa.Click
        frmGrupa.ShowDialog()
    End Sub

    Private Sub mnuRoditelj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRoditelj.Click
        frmRoditelj.ShowDialog()
    End Sub

    Private Sub mnuBoravak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBoravak.Click
        frmBoravak.ShowDialog()
    End Sub

    Private Sub mnuPromene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPromene.Click
        frmPromene.ShowDialog()
    End Sub

    Private Sub mnuKartica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKartica.Click
        frmKarticaStampa.ShowDialog()
    End Sub

    Private Sub mnuSpisakZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpisakZ.Click
        frmSpisakZ.ShowDialog()
    End Sub

    Private Sub mnuFaktura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFaktura.Click
        frmStamaFaktura.ShowDialog()
    End Sub

    Private Sub mnuKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKraj.Click
        Me.Close()
    End Sub
End Class
