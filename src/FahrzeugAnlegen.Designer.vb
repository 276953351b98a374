<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FahrzeugAnlegen
    Inherits IntraSell_Net_Base.AbstractForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FahrzeugAnlegen))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KundeIDNRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MarkeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModellDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FINDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MotorcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KMStandDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZulassungsdatumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kennzeichen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotizDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FahrzeugBindingSource = New System.Windows.Forms.BindingSource()
        Me.DsFahrzeuge = New Fahrzeuge.DsFahrzeuge()
        Me.TextBoxMarke = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxModell = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxFIN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxMotorcode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxKMStand = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNotiz = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxKennzeichen = New System.Windows.Forms.TextBox()
        Me.cbKundeIDNR = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxSuchen = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FahrzeugTableAdapter = New Fahrzeuge.DsFahrzeugeTableAdapters.fahrzeugTableAdapter()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FahrzeugBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsFahrzeuge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonSchliessen
        '
        Me.ButtonSchliessen.Location = New System.Drawing.Point(1200, 1014)
        Me.ButtonSchliessen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSchliessen.Size = New System.Drawing.Size(96, 98)
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.KundeIDNRDataGridViewTextBoxColumn, Me.MarkeDataGridViewTextBoxColumn, Me.ModellDataGridViewTextBoxColumn, Me.FINDataGridViewTextBoxColumn, Me.MotorcodeDataGridViewTextBoxColumn, Me.KMStandDataGridViewTextBoxColumn, Me.ZulassungsdatumDataGridViewTextBoxColumn, Me.Kennzeichen, Me.NotizDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.FahrzeugBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(18, 510)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(965, 168)
        Me.DataGridView1.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        '
        'KundeIDNRDataGridViewTextBoxColumn
        '
        Me.KundeIDNRDataGridViewTextBoxColumn.DataPropertyName = "KundeIDNR"
        Me.KundeIDNRDataGridViewTextBoxColumn.HeaderText = "KundeIDNR"
        Me.KundeIDNRDataGridViewTextBoxColumn.Name = "KundeIDNRDataGridViewTextBoxColumn"
        '
        'MarkeDataGridViewTextBoxColumn
        '
        Me.MarkeDataGridViewTextBoxColumn.DataPropertyName = "Marke"
        Me.MarkeDataGridViewTextBoxColumn.HeaderText = "Marke"
        Me.MarkeDataGridViewTextBoxColumn.Name = "MarkeDataGridViewTextBoxColumn"
        '
        'ModellDataGridViewTextBoxColumn
        '
        Me.ModellDataGridViewTextBoxColumn.DataPropertyName = "Modell"
        Me.ModellDataGridViewTextBoxColumn.HeaderText = "Modell"
        Me.ModellDataGridViewTextBoxColumn.Name = "ModellDataGridViewTextBoxColumn"
        '
        'FINDataGridViewTextBoxColumn
        '
        Me.FINDataGridViewTextBoxColumn.DataPropertyName = "FIN"
        Me.FINDataGridViewTextBoxColumn.HeaderText = "FIN"
        Me.FINDataGridViewTextBoxColumn.Name = "FINDataGridViewTextBoxColumn"
        '
        'MotorcodeDataGridViewTextBoxColumn
        '
        Me.MotorcodeDataGridViewTextBoxColumn.DataPropertyName = "Motorcode"
        Me.MotorcodeDataGridViewTextBoxColumn.HeaderText = "Motorcode"
        Me.MotorcodeDataGridViewTextBoxColumn.Name = "MotorcodeDataGridViewTextBoxColumn"
        '
        'KMStandDataGridViewTextBoxColumn
        '
        Me.KMStandDataGridViewTextBoxColumn.DataPropertyName = "KMStand"
        Me.KMStandDataGridViewTextBoxColumn.HeaderText = "KMStand"
        Me.KMStandDataGridViewTextBoxColumn.Name = "KMStandDataGridViewTextBoxColumn"
        '
        'ZulassungsdatumDataGridViewTextBoxColumn
        '
        Me.ZulassungsdatumDataGridViewTextBoxColumn.DataPropertyName = "Zulassungsdatum"
        Me.ZulassungsdatumDataGridViewTextBoxColumn.HeaderText = "Zulassungsdatum"
        Me.ZulassungsdatumDataGridViewTextBoxColumn.Name = "ZulassungsdatumDataGridViewTextBoxColumn"
        '
        'Kennzeichen
        '
        Me.Kennzeichen.DataPropertyName = "Kennzeichen"
        Me.Kennzeichen.HeaderText = "Kennzeichen"
        Me.Kennzeichen.Name = "Kennzeichen"
        '
        'NotizDataGridViewTextBoxColumn
        '
        Me.NotizDataGridViewTextBoxColumn.DataPropertyName = "Notiz"
        Me.NotizDataGridViewTextBoxColumn.HeaderText = "Notiz"
        Me.NotizDataGridViewTextBoxColumn.Name = "NotizDataGridViewTextBoxColumn"
        '
        'FahrzeugBindingSource
        '
        Me.FahrzeugBindingSource.DataMember = "fahrzeug"
        Me.FahrzeugBindingSource.DataSource = Me.DsFahrzeuge
        '
        'DsFahrzeuge
        '
        Me.DsFahrzeuge.DataSetName = "DsFahrzeuge"
        Me.DsFahrzeuge.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBoxMarke
        '
        Me.TextBoxMarke.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "Marke", True))
        Me.TextBoxMarke.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxMarke.Location = New System.Drawing.Point(141, 36)
        Me.TextBoxMarke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxMarke.Name = "TextBoxMarke"
        Me.TextBoxMarke.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxMarke.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Marke"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Modell"
        '
        'TextBoxModell
        '
        Me.TextBoxModell.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "Modell", True))
        Me.TextBoxModell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxModell.Location = New System.Drawing.Point(141, 67)
        Me.TextBoxModell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxModell.Name = "TextBoxModell"
        Me.TextBoxModell.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxModell.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "FIN"
        '
        'TextBoxFIN
        '
        Me.TextBoxFIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "FIN", True))
        Me.TextBoxFIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxFIN.Location = New System.Drawing.Point(141, 98)
        Me.TextBoxFIN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxFIN.Name = "TextBoxFIN"
        Me.TextBoxFIN.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxFIN.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 124)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 20)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Motorcode"
        '
        'TextBoxMotorcode
        '
        Me.TextBoxMotorcode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "Motorcode", True))
        Me.TextBoxMotorcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxMotorcode.Location = New System.Drawing.Point(141, 129)
        Me.TextBoxMotorcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxMotorcode.Name = "TextBoxMotorcode"
        Me.TextBoxMotorcode.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxMotorcode.TabIndex = 95
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 155)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 20)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "KM Stand"
        '
        'TextBoxKMStand
        '
        Me.TextBoxKMStand.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "KMStand", True))
        Me.TextBoxKMStand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxKMStand.Location = New System.Drawing.Point(141, 160)
        Me.TextBoxKMStand.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxKMStand.Name = "TextBoxKMStand"
        Me.TextBoxKMStand.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxKMStand.TabIndex = 97
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FahrzeugBindingSource, "Zulassungsdatum", True))
        Me.DateTimePicker1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker1.Location = New System.Drawing.Point(141, 191)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(381, 26)
        Me.DateTimePicker1.TabIndex = 99
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 186)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 20)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Zulassung:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 248)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 20)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Notiz"
        '
        'TextBoxNotiz
        '
        Me.TextBoxNotiz.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "Notiz", True))
        Me.TextBoxNotiz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxNotiz.Location = New System.Drawing.Point(141, 253)
        Me.TextBoxNotiz.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxNotiz.Multiline = True
        Me.TextBoxNotiz.Name = "TextBoxNotiz"
        Me.TableLayoutPanel1.SetRowSpan(Me.TextBoxNotiz, 2)
        Me.TextBoxNotiz.Size = New System.Drawing.Size(381, 52)
        Me.TextBoxNotiz.TabIndex = 101
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.23574!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.76426!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxNotiz, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.DateTimePicker1, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxKMStand, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxMotorcode, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxMarke, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxFIN, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxModell, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxKennzeichen, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cbKundeIDNR, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 42)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(526, 342)
        Me.TableLayoutPanel1.TabIndex = 103
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 217)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 20)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Kennzeichen:"
        '
        'TextBoxKennzeichen
        '
        Me.TextBoxKennzeichen.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FahrzeugBindingSource, "Kennzeichen", True))
        Me.TextBoxKennzeichen.Location = New System.Drawing.Point(141, 222)
        Me.TextBoxKennzeichen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxKennzeichen.Name = "TextBoxKennzeichen"
        Me.TextBoxKennzeichen.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxKennzeichen.TabIndex = 104
        '
        'cbKundeIDNR
        '
        Me.cbKundeIDNR.FormattingEnabled = True
        Me.cbKundeIDNR.Location = New System.Drawing.Point(140, 313)
        Me.cbKundeIDNR.Name = "cbKundeIDNR"
        Me.cbKundeIDNR.Size = New System.Drawing.Size(382, 28)
        Me.cbKundeIDNR.TabIndex = 106
        Me.cbKundeIDNR.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 20)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "Kunde"
        '
        'TextBoxSuchen
        '
        Me.TextBoxSuchen.Location = New System.Drawing.Point(159, 476)
        Me.TextBoxSuchen.Name = "TextBoxSuchen"
        Me.TextBoxSuchen.Size = New System.Drawing.Size(381, 26)
        Me.TextBoxSuchen.TabIndex = 104
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 479)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 20)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "Suchen:"
        '
        'FahrzeugTableAdapter
        '
        Me.FahrzeugTableAdapter.ClearBeforeFill = True
        '
        'FahrzeugAnlegen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.fahrzeuge_background
        Me.ClientSize = New System.Drawing.Size(998, 692)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxSuchen)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FahrzeugAnlegen"
        Me.Text = "Fahrzeug anlegen, Vers. 2024.12.10"
        Me.Controls.SetChildIndex(Me.DataGridView1, 0)
        Me.Controls.SetChildIndex(Me.ButtonSchliessen, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.Controls.SetChildIndex(Me.TextBoxSuchen, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FahrzeugBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsFahrzeuge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DsFahrzeuge As Fahrzeuge.DsFahrzeuge
    Friend WithEvents FahrzeugBindingSource As BindingSource
    Friend WithEvents FahrzeugTableAdapter As Fahrzeuge.DsFahrzeugeTableAdapters.fahrzeugTableAdapter
    Friend WithEvents TextBoxMarke As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxModell As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxFIN As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxMotorcode As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxKMStand As TextBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBoxNotiz As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBoxKennzeichen As TextBox
    Friend WithEvents TextBoxSuchen As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents cbKundeIDNR As ComboBox
    Friend WithEvents IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents KundeIDNRDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents MarkeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ModellDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FINDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents MotorcodeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents KMStandDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ZulassungsdatumDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Kennzeichen As DataGridViewTextBoxColumn
    Friend WithEvents NotizDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
