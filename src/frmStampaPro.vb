''' <summary>
''' Shows the changes report rptPromene in the viewer. Each Prikazi click disposes the report shown
''' before, builds a new one on the year's database putD and gives it an empty selection formula.
''' Closing the form disposes the last report.
''' </summary>
Public Class frmStampaPro
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Dim rptPromene As New rptPromene
        ' putD is passed as both the server name and the database name.
        rptPromene.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        CrystalReportViewer1.ReportSource = rptPromene
        strUslov = ""
        rptPromene.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmStampaPro_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
