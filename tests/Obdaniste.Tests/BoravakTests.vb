''' <summary>
''' Drives the stays form frmBoravak through its fields T1 to T5, its keys and its buttons, then
''' checks the Boravak table with SQL. Every test but the last starts from Boravak(), which seeds
''' children 7 and 8 and teacher 12 and shows the form. A dialog raised by a key or click is
''' answered by the handler given to Odgovori, and the tests search the result of Odgovori for the
''' expected message text.
''' </summary>
Public Class BoravakTests
    Inherits Pomoc

    Private Function Boravak() As frmBoravak
        Otvori()
        ' Child 7 is shown as "Petrović Ana", with the surname first and then the name.
        Sql("INSERT INTO Deca VALUES (7, 'Petrović', 'Ana'); INSERT INTO Deca VALUES (8, 'Ilić', 'Bojan')")
        Sql("INSERT INTO Vaspitac VALUES (12, 'Marija Kostić')")
        Return Prikazi(Forms.frmBoravak)
    End Function

    ''' <summary>
    ''' Answers a print form opened by a button: types the teacher's code (or, for Nothing, picks the
    ''' first teacher in the F2 grid), clicks cmdPrikazi, keeps the name shown (rez(0)) and the
    ''' viewer's report (rez(1)), and closes the form.
    ''' </summary>
    Private Shared Function Pregled(ByVal sifra As String, ByVal rez As Object()) As Action(Of Form)
        Return Sub(f)
                   Dim T1 As TextBox = f.Controls.Find("T1", True)(0)
                   ' Nothing picks the first grid row after F2; any other value, even "", is typed
                   ' into T1.
                   If sifra Is Nothing Then Odgovori(Izaberi(0), Sub() Taster(T1, Keys.F2)) Else Unesi(T1, sifra)
                   rez(0) = f.Controls.Find("lbl2", True)(0).Text
                   DirectCast(f.Controls.Find("cmdPrikazi", True)(0), Button).PerformClick()
                   rez(1) = Izvestaj(f)
                   f.Close()
               End Sub
    End Function

    <Fact>
    Public Sub Stays_are_added_changed_and_deleted_for_a_known_child()
        Dim forma As frmBoravak = Boravak()
        Odgovori(Izaberi(1), Sub() Taster(forma.T1, Keys.F2))
        Assert.Equal("7", forma.T1.Text)
        Unesi(forma.T1, forma.T1.Text)
        Assert.Equal("Petrović Ana", forma.lblSifra.Text)
        Unesi(forma.T2, "20") : Unesi(forma.T3, "5") : Unesi(forma.T4, "3") : Unesi(forma.T5, "jutro")
        ' The numeric fields read back as reals, so "20" gives 20.0, and the text field reads back
        ' as typed.
        Assert.Equal("7|20.0|5.0|3.0|jutro", Citaj("SELECT Sifra || '|' || Boravak || '|' || Rezija || '|' || Skala || '|' || Napomena FROM Boravak"))
        ' A save empties the form, lblSifra included.
        Assert.Equal("", forma.lblSifra.Text)
        Unesi(forma.T1, "7")
        Assert.Equal("20", forma.T2.Text)
        Unesi(forma.T2, "22") : Unesi(forma.T3, "5") : Unesi(forma.T4, "3") : Unesi(forma.T5, "")
        ' The second save changed the row for 7 to 22, and an empty T5 leaves nothing after the
        ' last bar.
        Assert.Equal("7|22.0|", Citaj("SELECT Sifra || '|' || Boravak || '|' || Napomena FROM Boravak"))
        Unesi(forma.T1, "7")
        Assert.Contains("Da li ste sigurni", Odgovori(Da, Sub() Taster(forma.T2, Keys.F11)))
        Assert.Equal("0", Citaj("SELECT COUNT(*) FROM Boravak"))
    End Sub

    <Fact>
    Public Sub Unknown_child_keeps_the_cursor_and_F11_deletes_only_a_shown_stay()
        Dim forma As frmBoravak = Boravak()
        Sql("INSERT INTO Boravak VALUES (7, 20, 5, 3, '')")
        Unesi(forma.T1, "99")
        Assert.Equal("NE POSTOJI", forma.lblSifra.Text)
        ' An unknown code keeps the cursor in T1, so T2 stays disabled.
        Assert.True(forma.T1.Enabled)
        Assert.False(forma.T2.Enabled)
        Unesi(forma.T1, "8")
        Assert.Contains("Boravak ne postoji", Odgovori(U_redu, Sub() Taster(forma.T2, Keys.F11)))
        Assert.Equal("7", Citaj("SELECT Sifra FROM Boravak"))
        Unesi(forma.T1, "7") : Unesi(forma.T2, "21") : Unesi(forma.T3, "5") : Unesi(forma.T4, "3") : Unesi(forma.T5, "")
        ' After this save the form is empty, so the F11 below finds no shown stay and the row with
        ' 21 remains.
        Assert.Equal("", forma.T1.Text)
        Odgovori(Da, Sub() Taster(forma.T1, Keys.F11))
        Assert.Equal("7|21.0", Citaj("SELECT Sifra || '|' || Boravak FROM Boravak"))
    End Sub

    <Fact>
    Public Sub Delete_all_removes_every_stay_only_after_yes()
        Dim forma As frmBoravak = Boravak()
        Sql("INSERT INTO Boravak VALUES (7, 20, 5, 3, ''); INSERT INTO Boravak VALUES (8, 18, 5, 3, '')")
        Unesi(forma.T1, "8")
        Assert.Contains("Da li ste sigurni", Odgovori(Ne, Sub() forma.cmdBrisi.PerformClick()))
        Assert.Equal("2", Citaj("SELECT COUNT(*) FROM Boravak"))
        ' Read between the No and the Yes clicks: after No, some field must still be enabled for
        ' typing.
        Dim posleNe As Boolean = forma.T1.Enabled Or forma.T2.Enabled
        Odgovori(Da, Sub() forma.cmdBrisi.PerformClick())
        Assert.Equal("0", Citaj("SELECT COUNT(*) FROM Boravak"))
        Assert.True(forma.T1.Enabled)
        Assert.Equal("", forma.T2.Text)
        Assert.True(posleNe, "After No the form is left with no field enabled to type in.")
    End Sub

    <Fact>
    Public Sub Stay_reports_select_the_teacher_or_all_and_leave_the_shown_stay_to_save()
        Dim forma As frmBoravak = Boravak()
        Sql("INSERT INTO Boravak VALUES (7, 20, 5, 3, '')")
        Unesi(forma.T1, "7")
        Dim rez(1) As Object
        Odgovori(Pregled(Nothing, rez), Sub() forma.cmdStampaj.PerformClick())
        Assert.Equal("Marija Kostić", rez(0))
        ' The teacher picked in the grid, 12, becomes an equality formula. The empty code typed
        ' below gives "<> 0" for the blank report instead.
        Proveri(rez(1), "rptBoravak.rpt", "{Vaspitac.Sifra}= 12")
        Odgovori(Pregled("", rez), Sub() forma.cmdPrazan.PerformClick())
        Proveri(rez(1), "rptBoravakPrazan.rpt", "{Vaspitac.Sifra}<> 0")
        ' The stay for 7 is still on the form after both reports, so the next entries save it.
        Assert.True(forma.T1.Enabled)
        Unesi(forma.T2, "25") : Unesi(forma.T3, "5") : Unesi(forma.T4, "3") : Unesi(forma.T5, "")
        Assert.Equal("7|25.0", Citaj("SELECT Sifra || '|' || Boravak FROM Boravak"))
    End Sub

    <Fact>
    Public Sub Cancelled_teacher_lookup_leaves_the_code()
        Otvori()
        Sql("INSERT INTO Vaspitac VALUES (12, 'Marija Kostić')")
        Dim prazan As frmPrazanBoravak = Prikazi(Forms.frmPrazanBoravak)
        prazan.T1.Text = "5"
        ' Index -1 cancels the grid: IzabranaSifra is empty and T1 keeps 5.
        Odgovori(Izaberi(-1), Sub() Taster(prazan.T1, Keys.F2))
        Assert.Equal("", IzabranaSifra)
        Assert.Equal("5", prazan.T1.Text)
        Odgovori(Izaberi(0), Sub() Taster(prazan.T1, Keys.F2))
        Assert.Equal("12|Marija Kostić", prazan.T1.Text & "|" & prazan.lbl2.Text)
    End Sub
End Class
