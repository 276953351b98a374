' A floating window lists the current customer's vehicles as buttons and rebuilds them whenever
' the global customer number changes. Load subscribes to KundenIDNRChanged and FormClosed
' unsubscribes, so only open windows react. Each vehicle button opens a FahrzeugAnlegen window
' filtered to that vehicle. A customer with no vehicles gets one button that opens the window
' filtered to the customer and starts a new vehicle. Every handler reports errors through
' HandleAppError.
Imports IntraSell_DLL.ModuleCommons
Imports IntraSell_DLL.ModuleMessages
Imports IntraSell_Net
Imports IntraSell_Net_Base.ModuleGlobals

Public Class FahrzeugFloatingForm
    Private Sub FahrzeugFloatingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The panel is only rebuilt when this event fires, so it keeps its designer content
            ' until the first change after loading.
            AddHandler KundenIDNRChanged, AddressOf ModuleGlobals_KundenIDNRChanged
            Dim ffu As New FormUtility
            ffu.MakeFormCustomizable(Me)
        Catch ex As Exception
            HandleAppError(ex, Nothing, True)
        End Try
    End Sub

    ' A closed window stops following the customer, so the global event doesn't hold it.
    Private Sub FahrzeugFloatingForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler KundenIDNRChanged, AddressOf ModuleGlobals_KundenIDNRChanged
    End Sub

    Private Sub ModuleGlobals_KundenIDNRChanged(KundenIDNR As Integer)
        Try
            ' This also removes the designer button, so only the buttons built below remain. The
            ' removed buttons are disposed, so their handles don't pile up.
            For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                FlowLayoutPanel1.Controls(i).Dispose()
            Next
            FlowLayoutPanel1.Controls.Clear()
            ' Zero rows lead to the single create button, otherwise each row gets its own button.
            Dim dt As DataTable = OpenRecordsetInMemory("select * from fahrzeug where kundeIdnr=" & KundenIDNR)
            Dim bt As Button
            If dt.Rows.Count = 0 Then
                bt = NewButton()
                bt.Text = "Fahrzeug für Kunde " & KundenIDNR & " anlegen"
                bt.Tag = "KundeIDNR=" & IntraSell_Net_Base.ModuleGlobals.KundenIDNR
                AddHandler bt.Click, AddressOf FahrzeugAnlegenFuerKunde
            Else
                ' Each button is added to the panel by NewButton before its text and tag are set.
                For Each F In dt.Rows
                    bt = NewButton()
                    bt.Text = F("Marke") & " / " & F("Modell") & " / " & F("Kennzeichen")
                    ' The tag becomes the filter that FahrzeugAnsehenKunde passes on, such as
                    ' "ID=7 and KundeIDNR=42", so only this button's vehicle is listed.
                    bt.Tag = $"ID={F("ID")} and KundeIDNR={IntraSell_Net_Base.ModuleGlobals.KundenIDNR}"
                    AddHandler bt.Click, AddressOf FahrzeugAnsehenKunde
                Next
            End If
        Catch ex As Exception
            HandleAppError(ex, Nothing, True)
        End Try
    End Sub

    Private Function NewButton() As Button
        Dim bt = New Button
        ' Each button is 240 by 60 pixels, and the flow panel wraps them.
        bt.Width = 2 * 120
        bt.Height = 60
        Me.FlowLayoutPanel1.Controls.Add(bt)
        Return bt
    End Function

    Private Sub FahrzeugAnsehenKunde(sender As Object, e As EventArgs)
        Try
            ' Every click opens a new window, and earlier ones are neither tracked nor reused.
            Dim f As New FahrzeugAnlegen
            f.Show()
            f.Filter(sender.Tag)
        Catch ex As Exception
            HandleAppError(ex, Nothing, True)
        End Try
    End Sub

    Private Sub FahrzeugAnlegenFuerKunde(sender As Object, e As EventArgs)
        Try
            Dim f As New FahrzeugAnlegen
            f.Show()
            ' The unqualified name here is the global customer number, which is applied before
            ' FahrzeugAnlegenStart begins the new record.
            f.Filter("KundeIDNR=" & KundenIDNR)
            f.FahrzeugAnlegenStart()
        Catch ex As Exception
            HandleAppError(ex, Nothing, True)
        End Try
    End Sub

    Private Sub ButtonFahrzeugAnlegen_Click(sender As Object, e As EventArgs) Handles ButtonFahrzeugAnlegen.Click
        ' FahrzeugAnlegenFuerKunde reads neither argument, so Nothing is passed for both.
        FahrzeugAnlegenFuerKunde(Nothing, Nothing)
    End Sub
End Class
