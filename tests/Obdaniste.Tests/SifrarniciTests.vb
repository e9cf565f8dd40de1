''' <summary>
''' Tests of the code-list screens frmCena, frmGrupa, frmRoditelj and frmBoravak. Each field is
''' confirmed with Enter, and Enter on the last field saves the row. F2 opens the lookup grid, which
''' Izaberi answers, and F11 deletes the shown row after a Da/Ne message box. In every case lbl21 is
''' expected to show the highest stored code, or NE POSTOJI when the table is empty.
''' </summary>
Public Class SifrarniciTests
    Inherits Pomoc

    <Fact>
    Public Sub Prices_are_added_changed_looked_up_and_deleted()
        ' The screens read the database, so it is opened first in the same way the login opens it.
        Otvori()
        Dim cena As frmCena = Prikazi(Forms.frmCena)
        Assert.Equal("NE POSTOJI", cena.lbl21.Text)
        Unesi(cena.T1, "5") : Unesi(cena.T2, "Ručak") : Unesi(cena.T3, "12.50")
        ' Citaj formats with the invariant culture, so the typed 12.50 comes back as 12.5.
        Assert.Equal("5|Ručak|12.5", Citaj("SELECT Sifra || '|' || Naziv || '|' || Cena FROM Cena"))
        Assert.Equal("5", cena.lbl21.Text)
        Sql("INSERT INTO Cena VALUES (9, 'Doručak', 3)")
        ' Izaberi(1) takes the second grid row, which the asserts expect to be code 5, Ručak, with
        ' its price shown as 12.5.
        Odgovori(Izaberi(1), Sub() Taster(cena.T1, Keys.F2))
        Assert.Equal("Ručak", cena.T2.Text)
        Assert.Equal("12.5", cena.T3.Text)
        ' Typing an existing code loads it, and the new name and price then overwrite row 5.
        Unesi(cena.T1, "5") : Unesi(cena.T2, "Užina") : Unesi(cena.T3, "14")
        Assert.Equal("Užina", Citaj("SELECT Naziv FROM Cena WHERE Sifra = 5"))
        Assert.Equal("14", Citaj("SELECT Cena FROM Cena WHERE Sifra = 5"))
        Unesi(cena.T1, "9")
        Assert.Equal("Doručak", cena.T2.Text)
        ' F11 with code 9 shown, answered Da, deletes it. Only 5 remains, lbl21 falls back to 5,
        ' and the cursor returns to T1.
        Assert.Contains("Da li ste sigurni", Odgovori(Da, Sub() Taster(cena.T2, Keys.F11)))
        Assert.Equal("5", Citaj("SELECT Sifra FROM Cena"))
        Assert.Equal("5", cena.lbl21.Text)
        Assert.True(cena.T1.Enabled)
    End Sub

    <Fact>
    Public Sub Groups_are_added_looked_up_in_the_grid_and_deleted()
        Otvori()
        Dim grupa As frmGrupa = Prikazi(Forms.frmGrupa)
        Unesi(grupa.T1, "3") : Unesi(grupa.T2, "Leptirići")
        Assert.Equal("3|Leptirići", Citaj("SELECT Sifra || '|' || Naziv FROM Grupa"))
        Assert.Equal("3", grupa.lbl21.Text)
        ' The grid holds the single group, and picking it fills both T1 and T2.
        Odgovori(Izaberi(0), Sub() Taster(grupa.T1, Keys.F2))
        Assert.Equal("3", grupa.T1.Text)
        Assert.Equal("Leptirići", grupa.T2.Text)
        ' Answering Ne keeps the group.
        Odgovori(Ne, Sub() Taster(grupa.T1, Keys.F11))
        Assert.Equal("3", Citaj("SELECT Sifra FROM Grupa"))
        Unesi(grupa.T1, "3") : Unesi(grupa.T2, "Leptirići")
        ' After a save the fields are cleared, so F11 finds no group shown and refuses.
        Assert.Contains("Grupa ne postoji", Odgovori(U_redu, Sub() Taster(grupa.T1, Keys.F11)))
        Unesi(grupa.T1, "3")
        Odgovori(Da, Sub() Taster(grupa.T2, Keys.F11))
        Assert.Equal("", Citaj("SELECT Sifra FROM Grupa"))
        Assert.Equal("NE POSTOJI", grupa.lbl21.Text)
    End Sub

    <Fact>
    Public Sub Parents_are_added_changed_and_deleted_with_five_fields()
        Otvori()
        Dim roditelj As frmRoditelj = Prikazi(Forms.frmRoditelj)
        ' A parent has five fields, and Enter on T5 (the phone, empty here) saves the row.
        Unesi(roditelj.T1, "12") : Unesi(roditelj.T2, "Jovanović") : Unesi(roditelj.T3, "Milan")
        Unesi(roditelj.T4, "Glavna 1") : Unesi(roditelj.T5, "")
        Assert.Equal("12|Jovanović|Milan|Glavna 1|", Citaj("SELECT Sifra || '|' || Prezime || '|' || Ime || '|' || Adresa || '|' || BrojTelefona FROM Roditelj"))
        Assert.Equal("12", roditelj.lbl21.Text)
        Unesi(roditelj.T1, "12")
        Assert.Equal("Milan", roditelj.T3.Text)
        ' Retyping all five fields for code 12 updates the address and phone in place.
        Unesi(roditelj.T2, "Jovanović") : Unesi(roditelj.T3, "Milan") : Unesi(roditelj.T4, "Nova 2") : Unesi(roditelj.T5, "011555")
        Assert.Equal("Nova 2|011555", Citaj("SELECT Adresa || '|' || BrojTelefona FROM Roditelj WHERE Sifra = 12"))
        ' After the save nothing is shown, so F11 reports that there is no parent.
        Assert.Contains("Roditelj ne postoji", Odgovori(U_redu, Sub() Taster(roditelj.T1, Keys.F11)))
        Unesi(roditelj.T1, "12")
        Odgovori(Da, Sub() Taster(roditelj.T2, Keys.F11))
        Assert.Equal("0", Citaj("SELECT COUNT(*) FROM Roditelj"))
    End Sub

    <Fact>
    Public Sub Empty_fields_keep_the_cursor_and_F11_deletes_only_a_shown_price()
        Otvori()
        Sql("INSERT INTO Cena VALUES (4, 'Dnevni', 10)")
        Dim cena As frmCena = Prikazi(Forms.frmCena)
        ' An empty code keeps the cursor in T1, and an empty name keeps it in T2.
        Unesi(cena.T1, "")
        Assert.True(cena.T1.Enabled)
        Assert.False(cena.T2.Enabled)
        Unesi(cena.T1, "7") : Unesi(cena.T2, "")
        Assert.True(cena.T2.Enabled)
        Assert.False(cena.T3.Enabled)
        ' Code 7 is typed but never saved, so F11 refuses and price 4 stays the only row.
        Assert.Contains("Cena ne postoji", Odgovori(U_redu, Sub() Taster(cena.T2, Keys.F11)))
        Assert.Equal("4", Citaj("SELECT Sifra FROM Cena"))
        Assert.Equal("4", cena.lbl21.Text)
        Unesi(cena.T1, "4") : Unesi(cena.T2, "Dnevni") : Unesi(cena.T3, "11")
        ' Saving the new price for 4 clears the fields, so the later F11 finds nothing to delete.
        Assert.Equal("", cena.T2.Text)
        Assert.Contains("Cena ne postoji", Odgovori(Ne, Sub() Taster(cena.T1, Keys.F11)))
    End Sub

    <Fact>
    Public Sub F11_answered_No_leaves_nothing_shown_to_delete()
        Otvori()
        Sql("INSERT INTO Cena VALUES (4, 'Dnevni', 10); INSERT INTO Grupa VALUES (3, 'Leptirići'); " &
            "INSERT INTO Roditelj VALUES (12, 'Jovanović', 'Milan', '', ''); INSERT INTO Deca VALUES (7, 'Petrović', 'Ana'); " &
            "INSERT INTO Boravak VALUES (7, 20, 5, 3, '')")
        ' The map pairs each form's default instance with the code of its single seeded row.
        ' Boravak row 7 relies on child 7 in Deca.
        Dim sifre As New Dictionary(Of Form, String) From {{Forms.frmCena, "4"}, {Forms.frmGrupa, "3"}, {Forms.frmRoditelj, "12"}, {Forms.frmBoravak, "7"}}
        For Each forma As Form In sifre.Keys
            Prikazi(forma)
            ' Controls.Find searches nested controls too, and the first match is taken.
            Dim T1 As TextBox = forma.Controls.Find("T1", True)(0)
            Unesi(T1, sifre(forma))
            ' The first F11, answered Ne, must also drop the shown row, so the second F11 reports
            ' ne postoji. Every table keeps its one row.
            Odgovori(Ne, Sub() Taster(forma.Controls.Find("T2", True)(0), Keys.F11))
            Assert.Contains("ne postoji", Odgovori(Da, Sub() Taster(T1, Keys.F11)))
            forma.Close()
        Next
        Assert.Equal("1|1|1|1", Citaj("SELECT COUNT(*) FROM Cena UNION ALL SELECT COUNT(*) FROM Grupa UNION ALL " &
                                      "SELECT COUNT(*) FROM Roditelj UNION ALL SELECT COUNT(*) FROM Boravak"))
    End Sub
End Class
