''' <summary>
''' Prints invoices for a chosen month and year, optionally limited to one parent. On load it fills
''' the month and year from the newest period in Obracun. Enter on the parent code field looks up
''' that parent and shows the name; F2 there opens a search grid over Roditelj and then looks up the
''' chosen code. The print button puts a fresh rptRobFak1 in the viewer with a record selection
''' formula, disposing the previous report first; closing the form disposes the report as well.
''' </summary>
Public Class frmStamaFaktura
    Dim mytable1 As New DataTable
    Dim strSQL1 As String

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        ' Each click builds a new report, so the one already in the viewer is released first.
        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()

        Dim rptIzvestaj As New rptRobFak1

        ' Sets the report's first data connection, passing putD as both server and database,
        ' without integrated security.
        rptIzvestaj.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' A blank or non-numeric parent code gives 0, which prints invoices for every parent in the
        ' period.
        If Val(T3.Text) > 0 Then
            ' For example, T1 "3", T2 "2024" and T3 "12" give {Obracun.Mesec}= 3 and
            ' {Obracun.Godina}= 2024 and {Deca.SifraRoditelja}= 12.
            strUslov = "{Obracun.Mesec}= " & Val(Me.T1.Text) & "  and {Obracun.Godina}= " & Val(Me.T2.Text) & "  and {Deca.SifraRoditelja}= " & Val(Me.T3.Text) & ""
        Else
            strUslov = "{Obracun.Mesec}= " & Val(Me.T1.Text) & "  and {Obracun.Godina}= " & Val(Me.T2.Text) & ""
        End If
        CrystalReportViewer1.ReportSource = rptIzvestaj
        rptIzvestaj.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False

    End Sub

    Private Sub frmStamaFaktura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NazivForme = Me
        ' Descending order puts the latest year, then its latest month, in row 0.
        strSQL1 = "SELECT Godina, Mesec FROM Obracun GROUP BY Godina, Mesec ORDER BY Godina DESC ,Mesec DESC "
        Call CitajTabelu1(mytable1, strSQL1, " ")
        If BrojRedovaW1 > 0 Then
            RedW1 = mytable1.Rows(0)
            T1.Text = RedW1.Item("Mesec")
            T2.Text = RedW1.Item("Godina")
        Else

        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three fields; StojiNaTB and ImePolja record which field raised the
    ''' key, and TRAZI later reads ImePolja.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown

        StojiNaTB = sender : ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1" : Skok(StojiNaTB)
                    Case "T2" : Skok(StojiNaTB)
                    Case "T3"
                        ' A zero or blank code skips the lookup, but focus still moves to the
                        ' print button.
                        IzabranaSifra = Val(Me.T3.Text)
                        If IzabranaSifra > 0 Then Call PrikaziZapis(IzabranaSifra)
                        cmdObradi.Focus()
                    Case Else : Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1" : Call Me.Close()
                    Case Else : Nazad(StojiNaTB)
                End Select
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

            Case Keys.F2 : vintIndexTB = StojiNaTB : Call TRAZI(e)
            Case Keys.F10 : MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
        End Select

    End Sub

    Private Sub TRAZI(ByVal e As EventArgs)

        Select Case ImePolja
            Case "T3"
                ' Clearing the code first means closing the grid without a choice passes Val("") =
                ' 0 to PrikaziZapis.
                IzabranaSifra = ""
                strRedosled = "Prezime"
                FirmaDod = 90
                strSQL = "SELECT Sifra, Prezime, Ime FROM Roditelj"
                frmGridF2.ShowDialog()
                Call PrikaziZapis(CInt(Val(IzabranaSifra)))
        End Select

    End Sub

    Private Sub PrikaziZapis(ByRef vvarSifra As Long)

        ' Reuses mytable1, the table that held the periods on load.
        strSQL = "SELECT * FROM Roditelj WHERE Sifra = " & vvarSifra & ""
        Call CitajTabelu(mytable1, strSQL, " ")
        ' The parent name is shown only when the code was found.
        If BrojRedovaW > 0 Then
            ' Shows IzabranaSifra rather than the parameter; both callers set IzabranaSifra to the
            ' looked-up code first.
            Me.T3.Text = IzabranaSifra
            Me.Label4.Text = RedW.Item("Prezime") & "  " & RedW.Item("Ime")
            cmdObradi.Focus()
        End If

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Call Me.Close()

    End Sub

    Private Sub frmStamaFaktura_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
        Me.Dispose()

    End Sub
End Class
