''' <summary>
''' Prints a parent's card report: a parent code is typed or picked into T1, its name is shown in
''' lbl2, and cmdPrikazi loads the Crystal report filtered to that code. State passes through shared
''' variables such as StojiNaTB, ImePolja and IzabranaSifra, which each handler sets before the call
''' that reads them.
''' </summary>
Public Class frmKarticaStampa

    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown
        ' This is read before StojiNaTB is reassigned, so it depends on T1_Enter having already
        ' set StojiNaTB to T1.
        ImePolja = StojiNaTB.Name
        StojiNaTB = sender
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Input of 14 or more characters is not looked up, and focus stays in T1.
                        If Len(StojiNaTB.Text) < 14 Then
                            strSifra_cit = StojiNaTB.Text
                            RoditeljCit()
                            lbl2.Text = strNaziv_cit
                            If booPostoji_cit = False Then
                                Exit Sub
                            End If


                            cmdPrikazi.Focus()

                        End If
                End Select

            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
                ' TRAZI clears IzabranaSifra first, so closing the picker without a choice gives
                ' Val("") = 0 and leaves T1 unchanged.
                If Val(IzabranaSifra) <> 0 Then
                    StojiNaTB.Text = IzabranaSifra
                    strSifra_cit = IzabranaSifra
                    RoditeljCit()
                    Me.lbl2.Text = strNaziv_cit
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Sets the shared sort column, query and FirmaDod that frmGridF2 reads, then shows the picker
    ''' modally; the chosen code comes back in IzabranaSifra.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Prezime"
                FirmaDod = 90
                strSQL = "SELECT Sifra, Prezime, Ime FROM Roditelj"
                frmGridF2.ShowDialog()
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Dim rptIzvestaj As New rptKartica1
        rptIzvestaj.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' For T1 = "12" the filter is {Karton.SifraRoditelja}= 12; blank or non-numeric text gives
        ' Val = 0, which selects every nonzero parent code instead.
        strUslov = "{Karton.SifraRoditelja}= " & Val(T1.Text)
        If Val(T1.Text) = 0 Then strUslov = "{Karton.SifraRoditelja}<> 0"

        CrystalReportViewer1.ReportSource = rptIzvestaj
        rptIzvestaj.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmKarticaStampa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the last loaded report when the form closes.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
