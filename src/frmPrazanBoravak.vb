' Lets the user choose an educator code in T1, by typing it or picking it from a lookup grid with
' F2, shows the educator's name in lbl2, and then loads the rptBoravakPrazan Crystal report
' filtered to that code. The handlers exchange data through shared variables: StojiNaTB and
' ImePolja track the active box, while strSifra_cit, strNaziv_cit and booPostoji_cit carry the
' VaspitacCit lookup.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmPrazanBoravak

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown
        ' ImePolja is read before StojiNaTB is reassigned, so it names the box set by the last
        ' Enter handler, normally T1.
        ImePolja = StojiNaTB.Name
        StojiNaTB = sender
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Codes of five or more characters are not looked up, so Enter does
                        ' nothing for them.
                        If Len(StojiNaTB.Text) < 5 Then
                            strSifra_cit = StojiNaTB.Text
                            VaspitacCit()
                            lbl2.Text = strNaziv_cit
                            ' When the lookup finds no record, focus stays on T1.
                            If booPostoji_cit = False Then Exit Sub
                            cmdPrikazi.Focus()
                        End If
                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
                ' A zero or non-numeric selection leaves T1 and lbl2 unchanged.
                If Val(IzabranaSifra) <> 0 Then
                    StojiNaTB.Text = IzabranaSifra
                    strSifra_cit = IzabranaSifra
                    VaspitacCit()
                    lbl2.Text = strNaziv_cit
                End If
        End Select
    End Sub
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' These globals configure frmGridF2 and must be set before ShowDialog; the grid
                ' lists Vaspitac sorted by Naziv.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM Vaspitac"
                frmGridF2.ShowDialog()
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' The previous report is disposed before a new one replaces it.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Dim objRptPrazanBoravak As New rptBoravakPrazan()
        objRptPrazanBoravak.DataSourceConnections(0).SetConnection(putD, putD, False)
        ' For example, T1 "12" gives {Vaspitac.Sifra}= 12, while an empty or "0" entry selects
        ' every nonzero code.
        strUslov = "{Vaspitac.Sifra}= " & Val(T1.Text)
        If Val(T1.Text) = 0 Then strUslov = "{Vaspitac.Sifra}<> 0"
        CrystalReportViewer1.ReportSource = objRptPrazanBoravak
        objRptPrazanBoravak.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub


    Private Sub frmPrazanBoravak_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the loaded report when the form closes.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
