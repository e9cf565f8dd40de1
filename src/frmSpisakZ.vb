' Fills the two text boxes with the newest month and year found in Obracun when the form loads,
' then shows a Crystal report limited to the month and year typed there. The viewer's current
' report is disposed before a new one is shown and again when the form closes.
Imports System.Data
Imports System.Data.SqlClient
Public Class frmSpisakZ
    Dim mytable1 As DataTable = New DataTable
    Dim strSQL1 As String 'stringovi za rad sa tabelama
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Disposing the previous report before replacing it frees it on each repeated click.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Dim myReport As rptSpisakZ = New rptSpisakZ()
        myReport.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Val turns non-numeric text into 0, so the formula then compares the field with 0.
        strUslov = "{Obracun.Mesec}= " & Val(T1.Text) & "  and {Obracun.Godina}= " & Val(T2.Text) & ""
        CrystalReportViewer1.ReportSource = myReport
        myReport.RecordSelectionFormula = strUslov 'Na stampi se pojavljuje samo ono sto zadovoljava zadaje uslove
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub 'prikaz izv.

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmSpisakZ_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub
    Private Sub frmSpisakZ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Close() 'zatvara formu 
        Me.Dispose()
    End Sub
    Private Sub frmSpisakZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'sta se radi pri ucitavanju forme
        strSQL1 = "SELECT Godina, Mesec " & _
                  "FROM Obracun GROUP BY Godina, Mesec " & _
                  "ORDER BY Godina DESC ,Mesec DESC "
        ' Grouping gives one row per month and year, and the descending order puts the newest
        ' period first, which row 0 then supplies.
        CitajTabelu1(mytable1, strSQL1, " ")
        If BrojRedovaW1 > 0 Then
            RedW1 = mytable1.Rows(0)
            T1.Text = RedW1("Mesec")
            T2.Text = RedW1("Godina")
        Else
        End If
    End Sub
End Class
