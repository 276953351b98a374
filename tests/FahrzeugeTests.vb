Imports System.IO
Imports Fahrzeuge
Imports MySqlConnector
Imports IntraSell_Net_Base

' Runs the jobs through the forms as the host program joins them, on the test database.
Public Class FahrzeugeTests
    Implements IDisposable

    ''' <summary>
    ''' The constructor switches standard error to this writer, where HandleAppError writes, so
    ''' tests can assert that no error was reported or that a given message was.
    ''' </summary>
    Private ReadOnly fehler As New StringWriter

    Public Sub New()
        ' xUnit creates a new instance for each test, so every test starts from these four rows.
        ' Their notes hold a percent sign, brackets and a doubled quote for the search test.
        ' Customers 1 and 2 own two vehicles each and customer 3 owns none, and the highest ID of
        ' 4 makes the next new ID 5.
        Ausfuehren("delete from fahrzeug;
            insert into fahrzeug (ID, KundeIDNR, Marke, Modell, FIN, Motorcode, KMStand, Zulassungsdatum, Kennzeichen, Notiz) values
            (1, 1, 'VW', 'Golf', 'WVW1', 'CAX', NULL, NULL, 'M-AB 1', '50% angezahlt'),
            (2, 1, 'VW', 'Golf Variant', 'WVW2', 'CBA', 80000, '2018-06-01', 'M-AB 2', 'Reifen [A]'),
            (3, 2, 'Audi', 'A4', 'WAU3', 'CDN', 60000, '2019-09-01', 'M-CD 3', 'O''Neil'),
            (4, 2, 'Ford', 'Transit', 'WF04', 'QWA', 500, '2024-01-01', 'M-EF 4', '500 km')")
        ' Mono's Windows Forms writes its own X setup notes to standard error; they come before the test watches it.
        Dim bildschirm = Screen.PrimaryScreen
        Console.SetError(fehler)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the forms first, because each Close changes OpenForms while the loop runs.
        For Each f In Application.OpenForms.OfType(Of FahrzeugAnlegen)().ToList()
            f.Close()
        Next
        ' Standard error is restored as an auto-flushing writer on the real stream, so later
        ' output does not end up in the captured writer.
        Console.SetError(New StreamWriter(Console.OpenStandardError()) With {.AutoFlush = True})
    End Sub

    ''' <summary>
    ''' Each call opens its own connection. ExecuteScalar returns the first column of the first row,
    ''' or Nothing when no row matches.
    ''' </summary>
    Private Shared Function Ausfuehren(sql As String, Optional wert As Object = Nothing) As Object
        Using conn As New MySqlConnection(Configuration.ConfigurationManager.AppSettings("intrasell_daten_2_ConnectionString"))
            conn.Open()
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@wert", wert)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Oeffnen() As FahrzeugAnlegen
        Dim f As New FahrzeugAnlegen
        f.Show()
        Return f
    End Function

    ' Focuses the box and types into it, as a user does.
    Private Shared Sub Tippen(f As FahrzeugAnlegen, feld As Control, text As String)
        ' Focusing the box first lets the base form's Validate move the focus away and back while
        ' saving, so the binding takes the typed text.
        f.ActiveControl = feld
        feld.Text = text
    End Sub

    ' Picks the customer in the combo and leaves it.
    Private Shared Sub KundeWaehlen(f As FahrzeugAnlegen, idnr As Integer)
        f.ActiveControl = f.cbKundeIDNR
        f.cbKundeIDNR.SelectedValue = idnr
        ' Leaving the combo validates it, which writes SelectedValue into the row's binding.
        f.ActiveControl = f.TextBoxSuchen
    End Sub

    Private Shared Function Schwebend() As FahrzeugFloatingForm
        ' The My.Forms default instance stays the same between calls until it is closed; after
        ' that, a new instance is created.
        Return Global.Fahrzeuge.My.MyProject.Forms.FahrzeugFloatingForm
    End Function

    Private Shared Function Knoepfe() As Button()
        Return Schwebend().FlowLayoutPanel1.Controls.Cast(Of Button)().ToArray()
    End Function

    Private Shared Function Modelle(f As FahrzeugAnlegen) As String()
        ' The column is found by the index of the designer's column, so reordering columns does
        ' not break the test; only rows that pass the current filter are read.
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(f.ModellDataGridViewTextBoxColumn.Index).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Oeffnen_FuelltRasterKomboUndZeigtSchwebendesFenster()
        Dim f = Oeffnen()
        Assert.Equal({"Golf", "Golf Variant", "A4", "Transit"}, Modelle(f))
        Assert.Equal({"Autohaus Berger", "Huber Transporte", "Maria Schmidt"},
                     f.cbKundeIDNR.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("name"))))
        Assert.True(Schwebend().Visible)
        Assert.Equal("", fehler.ToString())
    End Sub

    <Fact>
    Public Sub Anlegen_SpeichertAlleFelderMitNeuerIdUndKunde()
        Dim f = Oeffnen()
        ' The base form's ListChanged handler makes the added row current, so the typed values go
        ' into the new row and not into row 1.
        f.ParentBindingNavigator.AddNewItem.PerformClick()
        Tippen(f, f.TextBoxMarke, "Opel")
        Tippen(f, f.TextBoxModell, "Astra")
        Tippen(f, f.TextBoxFIN, "W0L5")
        Tippen(f, f.TextBoxMotorcode, "Z16")
        Tippen(f, f.TextBoxKMStand, "4200")
        f.ActiveControl = f.DateTimePicker1
        f.DateTimePicker1.Value = #2021-05-04#
        Tippen(f, f.TextBoxKennzeichen, "M-GH 5")
        KundeWaehlen(f, 1)
        Tippen(f, f.TextBoxNotiz, "neu")
        ' The customer is changed once more, and saved while the combo still has the focus.
        f.ActiveControl = f.cbKundeIDNR
        f.cbKundeIDNR.SelectedValue = 3
        ' The combo still holds the focus, so the value 3 reaches the row only through the
        ' Validate that saving runs; the expected KundeIDNR is therefore 3, not 1.
        f.BindingNavigatorSaveItem.PerformClick()

        ' ID 5 is max(4) + 1. Every field is filled, because concat_ws skips NULLs and a missing
        ' field would shift the remaining ones.
        Assert.Equal("5|3|Opel|Astra|W0L5|Z16|4200|2021-05-04|M-GH 5|neu", Ausfuehren(
            "select concat_ws('|', ID, KundeIDNR, Marke, Modell, FIN, Motorcode, KMStand, Zulassungsdatum, Kennzeichen, Notiz) from fahrzeug where Marke = @wert", "Opel"))
        ' A new form reads the database again, so the model appearing there shows that the save
        ' went through.
        Assert.Contains("Astra", Modelle(Oeffnen()))
    End Sub

    <Fact>
    Public Sub Aendern_SpeichertDieAenderung()
        Dim f = Oeffnen()
        Tippen(f, f.TextBoxModell, "Golf GTI")
        f.BindingNavigatorSaveItem.PerformClick()
        Assert.Equal("Golf GTI", Ausfuehren("select Modell from fahrzeug where FIN = @wert", "WVW1"))
    End Sub

    <Fact>
    Public Sub Speichern_DasDieDatenbankAblehnt_MeldetFehlerUndBleibtOffen()
        Dim f = Oeffnen()
        ' Thirty characters is too long for the database column, so the save fails; the form must
        ' stay open and the stored value stay unchanged.
        Tippen(f, f.TextBoxKennzeichen, New String("X"c, 30))
        f.BindingNavigatorSaveItem.PerformClick()
        Assert.Contains("Data too long", fehler.ToString())
        Assert.False(f.IsDisposed)
        Assert.Equal("M-AB 1", Ausfuehren("select Kennzeichen from fahrzeug where FIN = @wert", "WVW1"))
    End Sub

    <Fact>
    Public Sub Suchen_FindetTextWoertlichInAllenFeldern()
        Dim f = Oeffnen()
        f.TextBoxSuchen.Text = "50%"
        Assert.Equal({"Golf"}, Modelle(f))
        f.TextBoxSuchen.Text = "[A]"
        Assert.Equal({"Golf Variant"}, Modelle(f))
        f.TextBoxSuchen.Text = "O'Neil"
        Assert.Equal({"A4"}, Modelle(f))
        f.TextBoxSuchen.Text = "WF0"
        Assert.Equal({"Transit"}, Modelle(f))
        f.TextBoxSuchen.Text = "gibt es nicht"
        Assert.Empty(Modelle(f))
        f.TextBoxSuchen.Text = ""
        Assert.Equal(4, Modelle(f).Length)
        Assert.Equal("", fehler.ToString())
    End Sub

    <Fact>
    Public Sub ZeileWaehlen_ZeigtIhrenKunden()
        Dim f = Oeffnen()
        ' Row index 2 is the A4, which belongs to customer 2.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(2).Cells(2)
        Assert.Equal(2, f.cbKundeIDNR.SelectedValue)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(2)
        Assert.Equal(1, f.cbKundeIDNR.SelectedValue)
    End Sub

    <Fact>
    Public Sub KundeWaehlen_ListetSeineFahrzeugeOderDasAnlegen()
        Dim f = Oeffnen()
        KundeWaehlen(f, 1)
        Assert.Equal(1, ModuleGlobals.KundenIDNR)
        Assert.Equal({"VW / Golf / M-AB 1", "VW / Golf Variant / M-AB 2"}, Knoepfe().Select(Function(b) b.Text))
        KundeWaehlen(f, 3)
        Assert.Equal({"Fahrzeug für Kunde 3 anlegen"}, Knoepfe().Select(Function(b) b.Text))
        ' A closed floating window no longer follows the customer.
        Dim geschlossen = Schwebend()
        geschlossen.Close()
        KundeWaehlen(f, 1)
        Assert.Empty(geschlossen.FlowLayoutPanel1.Controls)
        Assert.Equal("", fehler.ToString())
    End Sub

    <Fact>
    Public Sub FahrzeugKnopf_OeffntGefiltertesFenster()
        KundeWaehlen(Oeffnen(), 2)
        Knoepfe().Single(Function(b) b.Text = "Audi / A4 / M-CD 3").PerformClick()
        ' The button opens a second window; it is the last of the open forms.
        Dim neu = Application.OpenForms.OfType(Of FahrzeugAnlegen)().Last()
        Assert.Equal({"A4"}, Modelle(neu))
        Assert.Equal(2, neu.cbKundeIDNR.SelectedValue)
    End Sub

    <Fact>
    Public Sub AnlegenKnopf_StartetNeuesFahrzeugFuerDenKunden()
        KundeWaehlen(Oeffnen(), 3)
        Knoepfe().Single().PerformClick()
        Dim neu = Application.OpenForms.OfType(Of FahrzeugAnlegen)().Last()
        Assert.Equal(3, neu.cbKundeIDNR.SelectedValue)
        Tippen(neu, neu.TextBoxMarke, "Skoda")
        neu.BindingNavigatorSaveItem.PerformClick()
        Assert.Equal("3", Ausfuehren("select KundeIDNR from fahrzeug where Marke = @wert", "Skoda").ToString())
        KundeWaehlen(neu, 3)
        ' The button text joins make, model and plate with " / ", and the model and plate were
        ' left empty, so the text is "Skoda /  / ".
        Assert.Equal({"Skoda /  / "}, Knoepfe().Select(Function(b) b.Text))
    End Sub

    <Fact>
    Public Sub Schliessen_SchliesstDasFenster()
        Dim f = Oeffnen()
        f.ButtonSchliessen.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
