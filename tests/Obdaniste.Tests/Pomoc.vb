Imports System.Reflection
Imports Mono.Data.Sqlite
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Base of the tests: a data folder of its own with this year's database made from
''' src/Obdaniste.sql, opened the way the login opens it, and ways to drive the forms.
''' </summary>
Public MustInherit Class Pomoc
    Implements IDisposable

    Protected ReadOnly Folder As String
    Protected ReadOnly Baza As String

    Protected Sub New()
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "obd-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "data"))
        Environment.CurrentDirectory = Folder
        Baza = IO.Path.Combine(Folder, "data", "OBD" & Today.Year & ".mdb")
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Pomoc).Assembly.Location), "Obdaniste.sql"))
        Using veza As New SqliteConnection("Data Source=" & Baza)
            veza.Open()
            Using cmd As New SqliteCommand(schema, veza)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Godina = 0 : XX = 0 : vlngGODINA = 0 : Prijavljen = False
    End Sub

    ''' <summary>Opens the year's database as the login does.</summary>
    Protected Sub Otvori()
        putD = Baza
        strDIR = IO.Path.Combine(Folder, "data")
        Godina = Today.Year
        OtvoriBazu()
    End Sub

    Protected Sub Sql(ByVal naredba As String)
        Using veza As New SqliteConnection("Data Source=" & Baza)
            veza.Open()
            Using cmd As New SqliteCommand(naredba, veza)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The first column of each row of a query, as text joined by "|".</summary>
    Protected Function Citaj(ByVal upit As String, Optional ByVal datoteka As String = Nothing) As String
        Dim redovi As New List(Of String)
        Using veza As New SqliteConnection("Data Source=" & If(datoteka, Baza))
            veza.Open()
            Using cmd As New SqliteCommand(upit, veza), r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    redovi.Add(Convert.ToString(r(0), Globalization.CultureInfo.InvariantCulture))
                End While
            End Using
        End Using
        Return String.Join("|", redovi)
    End Function

    ''' <summary>The program's default form instances.</summary>
    Friend Shared ReadOnly Property Forms As Obdaniste.My.MyProject.MyForms
        Get
            Return Obdaniste.My.MyProject.Forms
        End Get
    End Property

    Protected Shared Sub Cekaj()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Shows a form modelessly, as the program's ShowDialog would, and activates it.</summary>
    Protected Shared Function Prikazi(Of T As Form)(ByVal forma As T) As T
        forma.Show()
        forma.Activate()
        Dim rok As Date = Now.AddSeconds(3)
        Do While Form.ActiveForm IsNot forma AndAlso Now < rok
            Cekaj()
        Loop
        Cekaj()
        Return forma
    End Function

    ''' <summary>Raises a key on a control through its own KeyDown.</summary>
    Protected Shared Sub Taster(ByVal kontrola As Control, ByVal kljuc As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrola, New Object() {New KeyEventArgs(kljuc)})
        Cekaj()
    End Sub

    ''' <summary>
    ''' Answers the lookup grid: picks row i and presses Enter on it, or Esc for i = -1 (without DoEvents, which would
    ''' leave Mono's modal loop waiting once the grid has closed).
    ''' </summary>
    Protected Shared Function Izaberi(ByVal i As Integer) As Action(Of Form)
        Return Sub(f)
                   Dim grid As DataGridView = DirectCast(f, frmGridF2).DataGridView1
                   Dim kljuc As Keys = Keys.Escape
                   If i >= 0 Then grid.CurrentCell = grid.Rows(i).Cells(0) : kljuc = Keys.Enter
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New KeyEventArgs(kljuc)})
               End Sub
    End Function

    ''' <summary>Types text into a field and presses Enter on it.</summary>
    Protected Shared Sub Unesi(ByVal polje As TextBox, ByVal tekst As String)
        polje.Text = tekst
        Taster(polje, Keys.Enter)
    End Sub

    ''' <summary>
    ''' Starts a timer that answers the next modal form (a message box or the lookup grid) with
    ''' odgovor, then runs radnja, which opens it. Without saCekanjem no DoEvents follows, which
    ''' would take the quit that a modal form disposed by radnja leaves for its ShowDialog.
    ''' </summary>
    Protected Shared Function Odgovori(ByVal odgovor As Action(Of Form), ByVal radnja As Action, Optional ByVal saCekanjem As Boolean = True) As String
        Dim pre As New List(Of Form)
        For Each f As Form In Application.OpenForms
            pre.Add(f)
        Next
        Dim naslov As String = Nothing
        Dim tajmer As New Timer With {.Interval = 100}
        AddHandler tajmer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If Not pre.Contains(f) AndAlso f.Visible AndAlso f.Modal Then
                                            tajmer.Stop()
                                            naslov = f.Text & ":" & TekstForme(f)
                                            odgovor(f)
                                            Exit For
                                        End If
                                    Next
                                End Sub
        tajmer.Start()
        radnja()
        tajmer.Stop()
        If saCekanjem Then Cekaj()
        Return naslov
    End Function

    ''' <summary>The texts of a form: its controls', and the strings a message box keeps to draw.</summary>
    Private Shared Function TekstForme(ByVal f As Control) As String
        Dim tekst As String = ""
        For Each polje As FieldInfo In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If polje.FieldType Is GetType(String) Then tekst &= polje.GetValue(f) & ";"
        Next
        For Each c As Control In f.Controls
            tekst &= c.Text & TekstForme(c)
        Next
        Return tekst
    End Function

    Protected Shared ReadOnly Da As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Protected Shared ReadOnly Ne As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Protected Shared ReadOnly U_redu As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    ''' <summary>The report shown by the viewer of a print form.</summary>
    Protected Shared Function Izvestaj(ByVal forma As Form) As ReportClass
        Return DirectCast(forma.Controls.Find("CrystalReportViewer1", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource
    End Function

    ''' <summary>The report is naziv, connected to the year's database, selected by formula.</summary>
    Protected Shared Sub Proveri(ByVal rpt As ReportClass, ByVal naziv As String, ByVal formula As String)
        Assert.Equal(naziv, rpt.ResourceName)
        Assert.Equal(putD, rpt.DataSourceConnections(0).ServerName)
        Assert.Equal(formula, rpt.RecordSelectionFormula)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
            Application.OpenForms(i).Close()
        Next
        Cekaj()
        If cnADONet1 IsNot Nothing Then cnADONet1.Close()
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Try
            IO.Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
