''' <summary>
''' Shows one of five Crystal Reports in CrystalReportViewer1, chosen by the shared string vTabelaP
''' when cmdPrikazi is clicked. Each click disposes the report the viewer holds, builds a new one,
''' points its first data connection at putD and clears strUslov, so no record filter applies.
''' Closing the form disposes the last report shown.
''' </summary>
Public Class frmStampa

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Every click builds a fresh report object, so the old one is released first; on the first
        ' click ReportSource is still Nothing and the call is skipped.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()

        ' vTabelaP picks the report. The calling form set it and it stays while this form is open,
        ' so a value matching none of these leaves the viewer empty.
        If vTabelaP = "Cena" Then
            Dim rptCena As New rptCena

            ' SetConnection takes server, database and an integrated-security flag; putD fills
            ' both of the first two, and False turns off Windows authentication.
            rptCena.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            CrystalReportViewer1.ReportSource = rptCena
            ' strUslov is shared, so it is blanked here as well as passed on; an empty selection
            ' formula lets the report show all its records.
            strUslov = ""
            rptCena.RecordSelectionFormula = strUslov
        End If

        If vTabelaP = "Deca" Then
            Dim rptDeca As New rptDeca

            rptDeca.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            CrystalReportViewer1.ReportSource = rptDeca
            strUslov = ""
            rptDeca.RecordSelectionFormula = strUslov
        End If

        If vTabelaP = "Grupa" Then
            Dim rptGrupa As New rptGrupa

            rptGrupa.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            CrystalReportViewer1.ReportSource = rptGrupa
            strUslov = ""
            rptGrupa.RecordSelectionFormula = strUslov
        End If

        If vTabelaP = "Vaspitac" Then
            Dim rptVaspitac As New rptVaspitac

            rptVaspitac.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            CrystalReportViewer1.ReportSource = rptVaspitac
            strUslov = ""
            rptVaspitac.RecordSelectionFormula = strUslov
        End If

        If vTabelaP = "Roditelj" Then
            Dim rptRoditelj As New rptRoditelj

            rptRoditelj.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            CrystalReportViewer1.ReportSource = rptRoditelj
            strUslov = ""
            rptRoditelj.RecordSelectionFormula = strUslov
        End If


        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmStampa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the report left in the viewer, whether the form was closed by cmdKraj or by the
        ' window's close box.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
