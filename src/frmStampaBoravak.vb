''' <summary>
''' Shows rptBoravak for one Vaspitac code typed into T1 or picked with F2, or for every nonzero
''' code when T1 holds none. T1's events keep the shared StojiNaTB and ImePolja pointing at the
''' active box. Pressing Enter or picking a code with F2 fills strSifra_cit and calls VaspitacCit,
''' and the strNaziv_cit it leaves goes into lbl2. cmdPrikazi then builds the selection formula from
''' T1.
''' </summary>
Public Class frmStampaBoravak

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown
        ' ImePolja is read before StojiNaTB is replaced, so it names the box T1_Enter stored; on
        ' this form both are T1.
        ImePolja = StojiNaTB.Name
        StojiNaTB = sender

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja

                    Case "T1"
                        ' Only codes shorter than five characters are looked up; on Enter, longer
                        ' input does nothing.
                        If Len(StojiNaTB.Text) < 5 Then
                            strSifra_cit = StojiNaTB.Text
                            'Vaspitac pretraga
                            VaspitacCit()
                            lbl2.Text = strNaziv_cit
                            ' lbl2 is filled before this test, and when the code is not found,
                            ' focus stays on T1 for another try.
                            If booPostoji_cit = False Then
                                Exit Sub
                            End If

                            cmdPrikazi.Focus()
                            Exit Sub
                        End If

                End Select

            Case Keys.F2
                vintIndexTB = StojiNaTB
                Call TRAZI(e)

                ' TRAZI clears IzabranaSifra before the dialog, so if nothing is picked, Val("")
                ' is 0 and T1 keeps its text.
                If Val(IzabranaSifra) <> 0 Then
                    StojiNaTB.Text = IzabranaSifra
                    strSifra_cit = IzabranaSifra

                    'Vaspitac pretraga
                    Call VaspitacCit()
                    lbl2.Text = strNaziv_cit
                End If
        End Select
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case Is = "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM Vaspitac"
                ' ShowDialog is modal, so KeyDown resumes only after the grid closes and then
                ' reads the choice from IzabranaSifra.
                frmGridF2.ShowDialog()

        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter
        StojiNaTB = sender
        ' Selecting the whole text lets typing replace the old code at once.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()

        Dim rptBoravak As New rptBoravak

        rptBoravak.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Val reads leading digits, so "12" gives {Vaspitac.Sifra}= 12. Empty or non-numeric text
        ' gives 0, and the formula becomes <> 0, which lists every nonzero code.
        strUslov = "{Vaspitac.Sifra}= " & Val(T1.Text)
        If Val(T1.Text) = 0 Then
            strUslov = "{Vaspitac.Sifra}<> 0"
        End If

        CrystalReportViewer1.ReportSource = rptBoravak
        rptBoravak.RecordSelectionFormula = strUslov

        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmStampaBoravak_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the last rptBoravak shown, so closing the form releases it.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
