' Shows, searches and saves vehicle records bound to the fahrzeug table, each linked to a customer
' picked from an address list. On load it opens the database, fills the dataset, wires the close
' and save buttons, fills the customer combo box and shows a floating companion form. The shared
' KundenIDNR value links the parts: leaving the combo box stores its selection there, Filter
' copies it back into the combo box, and Speichern writes it into the current row. Each save gives
' the current row a new ID before committing it.
Imports System.Text.RegularExpressions
Imports IntraSell_DLL.ClassSettings
Imports IntraSell_DLL.FunctionsDB
Imports IntraSell_DLL.ModuleMessages
Imports IntraSell_Net_Base.ModuleGlobals
Imports IntraSell_DLL.FunctionsVars
Imports IntraSell_DLL.ModuleCommons

Public Class FahrzeugAnlegen
Inherits IntraSell_Net_Base.AbstractForm

    Dim settings As New IntraSell_DLL.ClassSettings

#Region "Form aufbauen"

    Private Sub FahrzeugAnlegen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' open and save database settings
            Dim connString = settings.Read("intrasell_daten_2_ConnectionString")
            ConnOpen(connString)
            ' The adapter must get the same connection string before the Fill below, or it reads
            ' from a different or empty connection.
            FahrzeugTableAdapter.Connection.ConnectionString = connString

            ' Tell the base class the name of the dataset,
            ' so the data can be reloaded after language update
            ds = DsFahrzeuge

            ' Bindings
            ParentBindingNavigator.BindingSource = Me.FahrzeugBindingSource
            Me.FahrzeugTableAdapter.Fill(Me.DsFahrzeuge.fahrzeug)

            'ButtonSchliessen: klick
            AddHandler ButtonSchliessen.Click, AddressOf FormSchliessen

            'SpeichernToolStripButton: click
            AddHandler BindingNavigatorSaveItem.Click, AddressOf Speichern

            ' Combox pupulieren
            FillComboBox(Me.cbKundeIDNR,
                         "select IDNR, name from ofAdressen where name is not null and name <>'' order by name",
                         "Name", "IDNR")

            My.Forms.FahrzeugFloatingForm.Show()

            Dim cf As New IntraSell_Net.FormUtility
            cf.MakeFormCustomizable(Me)

        Catch ex As Exception
            HandleAppError(ex)
        End Try
    End Sub

    Private Sub FormSchliessen(sender As Object, e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            HandleAppError(ex)
        End Try
    End Sub

    Private Sub Speichern(sender As Object, e As EventArgs)
        Try
            ' Validate pushes the focused control's pending text into the binding before the row
            ' changes below refresh the controls. EndEdit then commits the row, so Update does not
            ' miss the last edit.
            Me.Validate()

            ' create new ID
            Dim row As Fahrzeuge.DsFahrzeuge.fahrzeugRow = ParentBindingNavigator.BindingSource.Current.Row
            ' A new ID is drawn on every save for whichever row is current, not only for rows
            ' added through AddNew.
            row.ID = NextId("fahrzeug", "Id", "", True)
            row.KundeIDNR = KundenIDNR

            Me.ParentBindingNavigator.BindingSource.EndEdit()
            Me.FahrzeugTableAdapter.Update(Me.DsFahrzeuge)
        Catch ex As Exception
            HandleAppError(ex)
        End Try
    End Sub

    Friend Sub Filter(filter As String)
        Try
            ' The combo box is set from the stored customer before the filter changes the visible
            ' rows.
            cbKundeIDNR.SelectedValue = KundenIDNR
            Me.FahrzeugBindingSource.Filter = filter
        Catch ex As Exception
            HandleAppError(ex)
        End Try
    End Sub

    Private Sub TextBoxSuchen_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSuchen.TextChanged
        Try
            ' Wrapping [, ], * and % in brackets makes them literal in the LIKE expression, and
            ' doubling quotes keeps the string closed. For example, "50%" becomes "50[%]" and
            ' "O'Neil" becomes "O''Neil".
            Dim suchText = Regex.Replace(TextBoxSuchen.Text, "[\[\]*%]", "[$0]").Replace("'", "''")
            Me.FahrzeugBindingSource.Filter =
                $"Marke like '%{suchText}%' 
    or Modell like '%{suchText}%'
    or FIN like '%{suchText}%'
    or Motorcode like '%{suchText}%'
    or Kennzeichen like '%{suchText}%'
    or Notiz like '%{suchText}%'"
        Catch ex As Exception
            HandleAppError(ex)
        End Try
    End Sub

    Friend Sub FahrzeugAnlegenStart()
        ' AddNew appends a blank row and makes it current, which raises CurrentChanged.
        FahrzeugBindingSource.AddNew()
    End Sub

#End Region

    ' select row -> handle KundeIDNR
    Private Sub FahrzeugBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles FahrzeugBindingSource.CurrentChanged
        Try
            If FahrzeugBindingSource.Current IsNot Nothing Then
                ' Rows without a customer, such as blank ones from AddNew, leave the combo box on
                ' its previous selection.
                If Not IsDBNull(FahrzeugBindingSource.Current.Row.KundeIDNR) Then
                    cbKundeIDNR.SelectedValue = FahrzeugBindingSource.Current.Row.KundeIDNR

                End If
            End If

        Catch ex As Exception
            HandleAppError(ex, , True)
        End Try
    End Sub

    ' Ortgesteurte Auswahl
    Private Sub cbKundeIDNR_Validated(sender As Object, e As EventArgs) Handles cbKundeIDNR.Validated
        ' This runs when focus leaves a valid combo box, and stores the selected IDNR for later
        ' saves and filters.
        KundenIDNR = cbKundeIDNR.SelectedValue
    End Sub

    ''' <summary>
    ''' Handling this event, even with an empty body, stops the grid from showing its default error
    ''' dialog for bad cell values.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

    End Sub
End Class
