Namespace My.Resources

    'Strongly typed access to the resources in Resources.resx.
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("Fahrzeuge.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property fahrzeuge_background() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("fahrzeuge_background"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
