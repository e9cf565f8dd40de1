Public Class PrijavaTests
    Inherits Pomoc

    ''' <summary>Year, user and password typed into the login, as a user would.</summary>
    Private Shared Sub Prijavi(ByVal prijava As frmEVRILIXPrijava, ByVal korisnik As String, ByVal lozinka As String)
        Unesi(prijava.T0, CStr(Today.Year))
        Unesi(prijava.T1, korisnik)
        Unesi(prijava.T2, lozinka)
    End Sub

    <Fact>
    Public Sub Login_opens_the_main_window()
        Dim glavni As frmGlavni = Forms.frmGlavni
        Odgovori(Sub(f)
                     Dim prijava As frmEVRILIXPrijava = f
                     Prijavi(prijava, "admin", "admin")
                     prijava.cmdOK.PerformClick()
                 End Sub, Sub() glavni.Show())
        Assert.True(Prijavljen)
        Assert.True(glavni.Visible)
        Assert.Equal(Baza, IO.Path.GetFullPath(putD))
    End Sub

    <Fact>
    Public Sub Wrong_user_or_password_is_refused()
        Dim prijava As frmEVRILIXPrijava = Prikazi(Forms.frmEVRILIXPrijava)
        Unesi(prijava.T0, CStr(Today.Year))
        Dim poruka As String = Odgovori(U_redu, Sub() Unesi(prijava.T1, "nepoznat"))
        Assert.Null(poruka)
        poruka = Odgovori(U_redu, Sub() Unesi(prijava.T2, "admin"))
        Assert.Contains("Neispravno korisnicko ime", poruka)
        Assert.False(prijava.cmdOK.Enabled)
        Unesi(prijava.T1, "admin")
        poruka = Odgovori(U_redu, Sub() Unesi(prijava.T2, "pogresna"))
        Assert.Contains("Neispravna lozinka", poruka)
        Assert.False(prijava.cmdOK.Enabled)
        Assert.True(prijava.T2.Enabled)
    End Sub
End Class
