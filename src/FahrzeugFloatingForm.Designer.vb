<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FahrzeugFloatingForm
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FahrzeugFloatingForm))
        Me.DsFahrzeuge = New Fahrzeuge.DsFahrzeuge()
        Me.FahrzeugBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FahrzeugTableAdapter = New Fahrzeuge.DsFahrzeugeTableAdapters.fahrzeugTableAdapter()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonFahrzeugAnlegen = New System.Windows.Forms.Button()
        CType(Me.DsFahrzeuge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FahrzeugBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DsFahrzeuge
        '
        Me.DsFahrzeuge.DataSetName = "DsFahrzeuge"
        Me.DsFahrzeuge.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FahrzeugBindingSource
        '
        Me.FahrzeugBindingSource.DataMember = "fahrzeug"
        Me.FahrzeugBindingSource.DataSource = Me.DsFahrzeuge
        '
        'FahrzeugTableAdapter
        '
        Me.FahrzeugTableAdapter.ClearBeforeFill = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackgroundImage = My.Resources.Resources.fahrzeuge_background
        Me.FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FlowLayoutPanel1.Controls.Add(Me.ButtonFahrzeugAnlegen)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(249, 198)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'ButtonFahrzeugAnlegen
        '
        Me.ButtonFahrzeugAnlegen.Location = New System.Drawing.Point(3, 3)
        Me.ButtonFahrzeugAnlegen.Name = "ButtonFahrzeugAnlegen"
        Me.ButtonFahrzeugAnlegen.Size = New System.Drawing.Size(246, 60)
        Me.ButtonFahrzeugAnlegen.TabIndex = 0
        Me.ButtonFahrzeugAnlegen.Text = "Kunde wählen dann wird gesucht ..."
        Me.ButtonFahrzeugAnlegen.UseVisualStyleBackColor = True
        '
        'FahrzeugFloatingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 198)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FahrzeugFloatingForm"
        Me.Text = "Fahrzeuge f. Kunden"
        Me.TopMost = True
        CType(Me.DsFahrzeuge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FahrzeugBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsFahrzeuge As DsFahrzeuge
    Friend WithEvents FahrzeugBindingSource As BindingSource
    Friend WithEvents FahrzeugTableAdapter As DsFahrzeugeTableAdapters.fahrzeugTableAdapter
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents ButtonFahrzeugAnlegen As Button
End Class
