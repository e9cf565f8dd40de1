Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Tests of the print paths. Stampaj clicks a screen's print button, answers the print form that
''' opens modally by pressing cmdPrikazi, takes the report from its viewer and closes it. The other
''' tests press cmdPrikazi or cmdObradi directly on a form shown modelessly. Proveri then checks the
''' report resource, that the connection points to putD, and the record selection formula.
''' </summary>
Public Class StampaTests
    Inherits Pomoc

    ''' <summary>Clicks a form's print button and, in the print form it opens, cmdPrikazi; closes it.</summary>
    Private Shared Function Stampaj(ByVal dugme As Button) As ReportClass
        ' rpt is set inside the answer, which runs on a timer tick while the print form is modal,
        ' and it is returned after the button click has finished.
        Dim rpt As ReportClass = Nothing
        Odgovori(Sub(f)
                     DirectCast(f.Controls.Find("cmdPrikazi", True)(0), Button).PerformClick()
                     rpt = Izvestaj(f)
                     f.Close()
                 End Sub, Sub() dugme.PerformClick())
        Return rpt
    End Function

    <Fact>
    Public Sub Print_buttons_of_prices_groups_parents_and_entries_show_their_lists()
        Otvori()
        Dim cena As frmCena = Prikazi(Forms.frmCena)
        ' An empty formula selects every row, and the price screen gets its cursor back in T1
        ' afterwards.
        Proveri(Stampaj(cena.cmdStampaj), "rptCena.rpt", "")
        Assert.True(cena.T1.Enabled)
        cena.Close()
        Dim grupa As frmGrupa = Prikazi(Forms.frmGrupa)
        Proveri(Stampaj(grupa.cmdStampaj), "rptGrupa.rpt", "")
        grupa.Close()
        Dim roditelj As frmRoditelj = Prikazi(Forms.frmRoditelj)
        Proveri(Stampaj(roditelj.cmdStampaj), "rptRoditelj.rpt", "")
        roditelj.Close()
        ' The entries screen's print button is named cmdStampa.
        Proveri(Stampaj(Prikazi(Forms.frmPromene).cmdStampa), "rptPromene.rpt", "")
    End Sub

    <Fact>
    Public Sub Parent_card_is_selected_for_the_parent_or_all()
        Otvori()
        Sql("INSERT INTO Roditelj VALUES (3, 'Nikolić', 'Jelena', 'Glavna 1', '')")
        Dim kartica As frmKarticaStampa = Prikazi(Forms.frmKarticaStampa)
        Unesi(kartica.T1, "4")
        Assert.Equal("NE POSTOJI", kartica.lbl2.Text)
        Unesi(kartica.T1, "3")
        Assert.Equal("Nikolić Jelena", kartica.lbl2.Text)
        kartica.cmdPrikazi.PerformClick()
        ' A known parent narrows the card to its code.
        Proveri(Izvestaj(kartica), "rptKartica1.rpt", "{Karton.SifraRoditelja}= 3")
        ' With T1 empty, the formula falls back to every parent, whose code is not 0.
        kartica.T1.Text = ""
        kartica.cmdPrikazi.PerformClick()
        Proveri(Izvestaj(kartica), "rptKartica1.rpt", "{Karton.SifraRoditelja}<> 0")
    End Sub

    <Fact>
    Public Sub Month_list_is_prefilled_with_the_latest_period()
        Otvori()
        ' Values are year, then month. The rows include 25/12, a later-inserted 26/1 and a
        ' duplicate 26/3, yet 3/26 is expected: the latest by year and then month, not the last
        ' row inserted.
        Sql("INSERT INTO Obracun VALUES (25, 12); INSERT INTO Obracun VALUES (26, 3); INSERT INTO Obracun VALUES (26, 1); INSERT INTO Obracun VALUES (26, 3)")
        Dim spisak As frmSpisakZ = Prikazi(Forms.frmSpisakZ)
        Assert.Equal("3/26", spisak.T1.Text & "/" & spisak.T2.Text)
        spisak.cmdPrikazi.PerformClick()
        ' Month and year in the formula are separated by two spaces before and.
        Proveri(Izvestaj(spisak), "rptSpisakZ.rpt", "{Obracun.Mesec}= 3  and {Obracun.Godina}= 26")
    End Sub

    <Fact>
    Public Sub Invoices_are_narrowed_to_a_parent_only_when_one_is_given()
        Otvori()
        Sql("INSERT INTO Obracun VALUES (26, 11); INSERT INTO Obracun VALUES (26, 10)")
        Sql("INSERT INTO Roditelj VALUES (3, 'Nikolić', 'Jelena', '', ''); INSERT INTO Roditelj VALUES (5, 'Antić', 'Mila', '', '')")
        Dim faktura As frmStamaFaktura = Prikazi(Forms.frmStamaFaktura)
        ' Of 26/11 and 26/10, the higher month is prefilled.
        Assert.Equal("11/26", faktura.T1.Text & "/" & faktura.T2.Text)
        Unesi(faktura.T1, "10") : Unesi(faktura.T2, "26")
        ' Izaberi(1) is expected to pick parent 3. Label4 joins the surname and name with two
        ' spaces.
        Odgovori(Izaberi(1), Sub() Taster(faktura.T3, Keys.F2))
        Assert.Equal("3", faktura.T3.Text)
        Assert.Equal("Nikolić  Jelena", faktura.Label4.Text)
        faktura.cmdObradi.PerformClick()
        ' A parent in T3 adds the Deca.SifraRoditelja condition, and clearing T3 leaves only month
        ' and year.
        Proveri(Izvestaj(faktura), "rptRobFak1.rpt", "{Obracun.Mesec}= 10  and {Obracun.Godina}= 26  and {Deca.SifraRoditelja}= 3")
        Unesi(faktura.T3, "")
        faktura.cmdObradi.PerformClick()
        Proveri(Izvestaj(faktura), "rptRobFak1.rpt", "{Obracun.Mesec}= 10  and {Obracun.Godina}= 26")
    End Sub
End Class
