' Stand-in for the host program's libraries, which are not to be had: only the members that the
' Fahrzeuge forms call. Data access does real work on MariaDB; the host's UI services are plain.
Imports MySqlConnector

Namespace Global.IntraSell_DLL

    Public Class ClassSettings
        ' The value stored under key in the running program's configuration file.
        Public Function Read(key As String) As String
            Return Configuration.ConfigurationManager.AppSettings(key)
        End Function
    End Class

    Public Module FunctionsDB
        ' Opens the connection that the other data calls share.
        Public Sub ConnOpen(connString As String)
            Conn = New MySqlConnection(connString)
            Conn.Open()
        End Sub

        ' One above the highest value of the field, 1 for an empty table.
        Public Function NextId(table As String, field As String, where As String, flag As Boolean) As Integer
            Return OpenRecordsetInMemory($"select coalesce(max({field}), 0) + 1 from {table}").Rows(0)(0)
        End Function

        Public Sub FillComboBox(combo As ComboBox, sql As String, displayMember As String, valueMember As String)
            combo.DisplayMember = displayMember
            combo.ValueMember = valueMember
            combo.DataSource = OpenRecordsetInMemory(sql)
        End Sub
    End Module

    Public Module ModuleCommons
        Friend Conn As MySqlConnection

        Public Function OpenRecordsetInMemory(sql As String) As DataTable
            Dim dt As New DataTable
            Using da As New MySqlDataAdapter(sql, Conn)
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Module

    Public Module ModuleMessages
        ' Writes the error to standard error, in place of the host's error dialog.
        Public Sub HandleAppError(ex As Exception, Optional obj As Object = Nothing, Optional flag As Boolean = False)
            Console.Error.WriteLine(ex)
        End Sub
    End Module

End Namespace

Namespace Global.IntraSell_Net_Base

    ' The host's base form: a close button, a navigator with a save button, and the form's dataset.
    Public Class AbstractForm
        Inherits Form

        Public ButtonSchliessen As New Button With {.Name = "ButtonSchliessen", .Text = "Schließen"}
        Public ParentBindingNavigator As New BindingNavigator(True) With {.Name = "ParentBindingNavigator"}
        Public BindingNavigatorSaveItem As New ToolStripButton("Speichern")
        Protected ds As DataSet

        Public Sub New()
            ParentBindingNavigator.Items.Add(BindingNavigatorSaveItem)
            Controls.Add(ButtonSchliessen)
            Controls.Add(ParentBindingNavigator)
        End Sub

        ' Mono's Validate does nothing; as on .NET, the focused control is validated, so its binding
        ' takes the pending text.
        Public Shadows Function Validate() As Boolean
            Dim aktiv = ActiveControl
            If aktiv IsNot Nothing Then
                ActiveControl = ParentBindingNavigator
                ActiveControl = aktiv
            End If
            Return True
        End Function

        Protected Overrides Sub OnLoad(e As EventArgs)
            FormatierungEin(Me)
            MyBase.OnLoad(e)
            ' The derived form places the close button for the host's larger base form; here it goes
            ' to the top right corner.
            ButtonSchliessen.Location = New Drawing.Point(ClientSize.Width - ButtonSchliessen.Width - 12, ParentBindingNavigator.Bottom + 12)
            ButtonSchliessen.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            ' Mono's BindingSource.AddNew stays on the current row; as on .NET, the new row becomes current.
            Dim bs = ParentBindingNavigator.BindingSource
            If bs IsNot Nothing Then
                AddHandler bs.ListChanged, Sub(sender, args)
                                               If args.ListChangedType = ComponentModel.ListChangedType.ItemAdded Then bs.Position = args.NewIndex
                                           End Sub
            End If
        End Sub

        ' Mono drops the formattingEnabled of a Binding's constructor; as on .NET, a null the control
        ' can't show leaves it as it is, and empty text is stored as null.
        Private Sub FormatierungEin(control As Control)
            For Each b As Binding In control.DataBindings
                b.FormattingEnabled = True
                AddHandler b.Parse, Sub(sender, args)
                                        If "".Equals(args.Value) AndAlso args.DesiredType IsNot GetType(String) Then args.Value = DBNull.Value
                                    End Sub
            Next
            For Each kind As Control In control.Controls
                FormatierungEin(kind)
            Next
        End Sub
    End Class

    Public Module ModuleGlobals
        Public Event KundenIDNRChanged(KundenIDNR As Integer)
        Private _kundenIDNR As Integer

        ' The customer chosen in the host; each change is announced.
        Public Property KundenIDNR As Integer
            Get
                Return _kundenIDNR
            End Get
            Set(value As Integer)
                _kundenIDNR = value
                RaiseEvent KundenIDNRChanged(value)
            End Set
        End Property
    End Module

End Namespace

Namespace Global.IntraSell_Net

    Public Class FormUtility
        ' The host lets users customise a form's layout; this stand-in leaves it as it is.
        Public Sub MakeFormCustomizable(form As Form)
        End Sub
    End Class

End Namespace
