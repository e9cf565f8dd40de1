''' <summary>
''' Tests of the entry screen frmPromene. Each test calls Promene, which builds the year's database
''' with parent 3 and, by default, three entries dated March 1 to 3 of last year, and then shows the
''' form. The tests drive its fields: T1 (parent), T2 to T4 (day, month and two-digit year), T5 and
''' T6 (Duguje and Potrazuje), T7 (description) and txtRB (entry number). Stored rows are read back
''' with Citaj. The culture that Promene switches to en-US is restored in Dispose.
''' </summary>
Public Class PromeneTests
    Inherits Pomoc

    ' Entries are dated last year, which is never in the future.
    Private ReadOnly Lani As Integer = Today.Year - 1
    ''' <summary>
    ''' Lani Mod 100 keeps only the last two digits, which is the form the year field T4 is given.
    ''' </summary>
    Private ReadOnly Gg As String = CStr(Lani Mod 100)
    ''' <summary>
    ''' The culture is captured when the class is constructed, before Promene changes it, so that
    ''' Dispose can put it back.
    ''' </summary>
    Private ReadOnly Kultura As Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture

    Public Overrides Sub Dispose()
        ' Forms are closed first, while the culture is still en-US, and only then is the original
        ' culture restored.
        MyBase.Dispose()
        System.Threading.Thread.CurrentThread.CurrentCulture = Kultura
    End Sub

    ''' <summary>
    ''' The year's database with parent 3 and entries 1 to 3 (March 1, 2 and 3 of last year), in the
    ''' en-US culture the login sets, since frmPromene builds its dates month/day/year.
    ''' </summary>
    Private Function Promene(Optional ByVal stavke As Boolean = True) As frmPromene
        System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Otvori()
        Sql("INSERT INTO Roditelj VALUES (3, 'Nikolić', 'Jelena', 'Glavna 1', '')")
        If stavke Then
            For rb As Integer = 1 To 3
                ' Values are RB, parent, date, Duguje, Potrazuje and description. For example, rb
                ' 2 gives last year's March 2, Duguje 200 and the text Stavka 2.
                Sql("INSERT INTO Promene VALUES (" & rb & ", 3, '" & Lani & "-03-0" & rb & " 00:00:00', " & rb * 100 & ", 0, 'Stavka " & rb & "')")
            Next
        End If
        Return Prikazi(Forms.frmPromene)
    End Function

    Private Shared Sub Datum(ByVal forma As frmPromene, ByVal dan As String, ByVal mesec As String, ByVal godina As String)
        ' Each part gets Enter, so the form checks the date one field at a time.
        Unesi(forma.T2, dan) : Unesi(forma.T3, mesec) : Unesi(forma.T4, godina)
    End Sub

    <Fact>
    Public Sub Entry_is_saved_under_the_suggested_number()
        Dim forma As frmPromene = Promene()
        ' With entries 1 to 3 stored, the form proposes the next number, 4.
        Assert.Equal("4", forma.txtRB.Text)
        ' F2 opens the lookup grid and row 0 (the only parent) is picked. The code is then typed
        ' again with Enter so the name shows in lbl2.
        Odgovori(Izaberi(0), Sub() Taster(forma.T1, Keys.F2))
        Unesi(forma.T1, forma.T1.Text)
        Assert.Equal("Nikolić Jelena", forma.lbl2.Text)
        Datum(forma, "15", "3", Gg)
        Unesi(forma.T5, "0") : Unesi(forma.T6, "250") : Unesi(forma.T7, "Uplata")
        ' Enter on T7 saves the entry as RB 4, with day 15, month 3 and year Gg stored as last
        ' year's March 15.
        Assert.Equal("3|" & Lani & "-03-15|0|250|Uplata", Citaj("SELECT Sifra || '|' || date(Datum) || '|' || Duguje || '|' || Potrazuje || '|' || Opis FROM Promene WHERE RB = 4"))
        ' After the save the number moves on to 5. The date fields keep their values for the next
        ' entry, while the parent, T5 and the name are cleared and the cursor returns to T1.
        Assert.Equal("5", forma.txtRB.Text)
        Assert.Equal("15|3|" & Gg, forma.T2.Text & "|" & forma.T3.Text & "|" & forma.T4.Text)
        Assert.Equal("", forma.T1.Text & forma.T5.Text & forma.lbl2.Text)
        Assert.True(forma.T1.Enabled)
    End Sub

    <Fact>
    Public Sub F8_adds_a_parent_for_the_entry()
        Dim forma As frmPromene = Promene(False)
        ' F8 in T1 opens frmRoditelj modally, and parent 8 is saved inside the answer. Typing 8
        ' afterwards finds the new parent and moves past T1.
        Odgovori(Sub(f)
                     Dim roditelj As frmRoditelj = DirectCast(f, frmRoditelj)
                     Unesi(roditelj.T1, "8") : Unesi(roditelj.T2, "Marić") : Unesi(roditelj.T3, "Ivan") : Unesi(roditelj.T4, "Kej 2") : Unesi(roditelj.T5, "")
                     roditelj.cmdKraj.PerformClick()
                 End Sub, Sub() Taster(forma.T1, Keys.F8))
        Unesi(forma.T1, "8")
        Assert.Equal("Marić Ivan", forma.lbl2.Text)
        Assert.False(forma.T1.Enabled)
    End Sub

    <Fact>
    Public Sub Unknown_parent_bad_dates_empty_amounts_and_F11_without_an_entry_are_refused()
        Dim forma As frmPromene = Promene()
        Unesi(forma.T1, "77")
        ' An unknown parent shows NE POSTOJI and keeps the cursor in T1.
        Assert.Equal("NE POSTOJI", forma.lbl2.Text)
        Assert.True(forma.T1.Enabled)
        Assert.Contains("Promena ne postoji", Odgovori(U_redu, Sub() Taster(forma.T1, Keys.F11)))
        Unesi(forma.T1, "3")
        ' April 31 is not a real date, so T4 keeps the cursor. The next year is refused as well.
        ' Esc on T4 and then on T3 steps back so the date can be retyped from the day.
        Datum(forma, "31", "4", Gg)
        Assert.True(forma.T4.Enabled)
        Unesi(forma.T4, CStr((Today.Year + 1) Mod 100))
        Assert.True(forma.T4.Enabled)
        Taster(forma.T4, Keys.Escape) : Taster(forma.T3, Keys.Escape)
        Datum(forma, "30", "4", Gg)
        Assert.False(forma.T4.Enabled)
        ' An empty Duguje with a Potrazuje of 0 is refused in T6, so the count stays at the three
        ' seeded entries.
        Unesi(forma.T5, "") : Unesi(forma.T6, "0")
        Assert.True(forma.T6.Enabled)
        Assert.Equal("3", Citaj("SELECT COUNT(*) FROM Promene"))
    End Sub

    <Fact>
    Public Sub Page_up_and_down_move_through_entries_and_past_the_last_to_a_new_one()
        Dim forma As frmPromene = Promene()
        ' cmdIspravka enables correction, where a number typed in txtRB loads that entry.
        forma.cmdIspravka.PerformClick()
        Unesi(forma.txtRB, "2")
        Assert.Equal("Stavka 2", forma.T7.Text)
        Taster(forma.T1, Keys.PageUp)
        ' PageUp loads the previous entry with its date split into day 1, month 3 and Gg. A second
        ' PageUp on entry 1 stays there.
        Assert.Equal("1|Stavka 1|1|3|" & Gg, forma.txtRB.Text & "|" & forma.T7.Text & "|" & forma.T2.Text & "|" & forma.T3.Text & "|" & forma.T4.Text)
        Taster(forma.T1, Keys.PageUp)
        Assert.Equal("1|Stavka 1", forma.txtRB.Text & "|" & forma.T7.Text)
        ' Keys.Next is PageDown. Two presses reach entry 3, and a third goes past the last entry
        ' to a new, empty entry 4.
        Taster(forma.T1, Keys.Next) : Taster(forma.T1, Keys.Next)
        Assert.Equal("3|Stavka 3", forma.txtRB.Text & "|" & forma.T7.Text)
        Taster(forma.T1, Keys.Next)
        Assert.Equal("4|", forma.txtRB.Text & "|" & forma.T7.Text)
        Assert.True(forma.cmdIspravka.Enabled)
        Assert.True(forma.T1.Enabled)
        Unesi(forma.txtRB, "2")
        ' Entry 2 is saved again in place with its own values, after which the form offers 4. The
        ' next entry is saved as RB 4, so the numbers run 1 to 4 with no gap or duplicate.
        Unesi(forma.T1, "3") : Datum(forma, "2", "3", Gg) : Unesi(forma.T5, "200") : Unesi(forma.T6, "0") : Unesi(forma.T7, "Stavka 2")
        Assert.Equal("4", forma.txtRB.Text)
        Unesi(forma.T1, "3") : Datum(forma, "5", "3", Gg) : Unesi(forma.T5, "50") : Unesi(forma.T6, "0") : Unesi(forma.T7, "Nova")
        Assert.Equal("1|2|3|4|Nova", Citaj("SELECT RB FROM Promene ORDER BY RB") & "|" & Citaj("SELECT Opis FROM Promene WHERE RB = 4"))
    End Sub

    <Fact>
    Public Sub Correction_by_number_changes_the_entry_in_place_and_F11_deletes_it()
        Dim forma As frmPromene = Promene()
        forma.cmdIspravka.PerformClick()
        Unesi(forma.txtRB, "2")
        Unesi(forma.T1, "3") : Datum(forma, "20", "2", Gg)
        Unesi(forma.T5, "150") : Unesi(forma.T6, "0") : Unesi(forma.T7, "Ispravljeno")
        ' The corrected entry 2 is overwritten in place, so the count stays 3 and the date becomes
        ' last year's February 20.
        Assert.Equal("3", Citaj("SELECT COUNT(*) FROM Promene"))
        Assert.Equal(Lani & "-02-20|150|Ispravljeno", Citaj("SELECT date(Datum) || '|' || Duguje || '|' || Opis FROM Promene WHERE RB = 2"))
        ' After a correction, txtRB is open for another number and the fields are cleared.
        Assert.True(forma.txtRB.Enabled)
        Assert.Equal("", forma.T1.Text)
        Unesi(forma.txtRB, "3")
        ' With entry 3 loaded, F11 asks for confirmation and Da deletes it, leaving 1 and 2.
        Assert.Contains("Da li ste sigurni", Odgovori(Da, Sub() Taster(forma.T1, Keys.F11)))
        Assert.Equal("1|2", Citaj("SELECT RB FROM Promene ORDER BY RB"))
    End Sub
End Class
