' Does the host program's part: it opens the vehicle window.
Module Program
    Sub Main()
        System.Windows.Forms.Application.Run(New Fahrzeuge.FahrzeugAnlegen)
    End Sub
End Module
