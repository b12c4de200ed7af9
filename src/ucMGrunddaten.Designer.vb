<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMGrunddaten
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbWirtschaftskoerper = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbAnschrift = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbObjekttyp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbEigentumsverhaeltnis = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbLiegID = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbLiegWidmung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbNettoflaeche = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbBezirk = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbKGName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbkgnr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbEZ = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbGRSTNR = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbGRSTFlaeche = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lvObjekt = New TORTERIO.TORTERIO_ListView()
        Me.colBez = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colAdr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colJahr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colNutzung = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDMS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colObjektIntern = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHochbau = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHKLS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colElektro = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbWirtschaftskoerper, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbAnschrift, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbObjekttyp, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbEigentumsverhaeltnis, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLiegID, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLiegWidmung, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.tbNettoflaeche, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbBezirk, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbKGName, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbkgnr, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbEZ, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbGRSTNR, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbGRSTFlaeche, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lvObjekt, 0, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(786, 330)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Wirtschaftseinheit"
        '
        'tbWirtschaftskoerper
        '
        Me.tbWirtschaftskoerper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbWirtschaftskoerper.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbWirtschaftskoerper.Location = New System.Drawing.Point(126, 3)
        Me.tbWirtschaftskoerper.Name = "tbWirtschaftskoerper"
        Me.tbWirtschaftskoerper.ReadOnly = True
        Me.tbWirtschaftskoerper.Size = New System.Drawing.Size(227, 20)
        Me.tbWirtschaftskoerper.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label14, 2)
        Me.Label14.Location = New System.Drawing.Point(3, 30)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Anschrift"
        '
        'tbAnschrift
        '
        Me.tbAnschrift.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAnschrift.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAnschrift.Location = New System.Drawing.Point(126, 28)
        Me.tbAnschrift.Name = "tbAnschrift"
        Me.tbAnschrift.ReadOnly = True
        Me.tbAnschrift.Size = New System.Drawing.Size(227, 20)
        Me.tbAnschrift.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label15, 2)
        Me.Label15.Location = New System.Drawing.Point(3, 55)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Objekttyp"
        '
        'tbObjekttyp
        '
        Me.tbObjekttyp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbObjekttyp.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbObjekttyp.Location = New System.Drawing.Point(126, 53)
        Me.tbObjekttyp.Name = "tbObjekttyp"
        Me.tbObjekttyp.ReadOnly = True
        Me.tbObjekttyp.Size = New System.Drawing.Size(227, 20)
        Me.tbObjekttyp.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label16, 2)
        Me.Label16.Location = New System.Drawing.Point(3, 80)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Eigentumsverhältnis"
        '
        'tbEigentumsverhaeltnis
        '
        Me.tbEigentumsverhaeltnis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEigentumsverhaeltnis.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbEigentumsverhaeltnis.Location = New System.Drawing.Point(126, 78)
        Me.tbEigentumsverhaeltnis.Name = "tbEigentumsverhaeltnis"
        Me.tbEigentumsverhaeltnis.ReadOnly = True
        Me.tbEigentumsverhaeltnis.Size = New System.Drawing.Size(227, 20)
        Me.tbEigentumsverhaeltnis.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label17, 2)
        Me.Label17.Location = New System.Drawing.Point(3, 105)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "LiegenschaftsID"
        '
        'tbLiegID
        '
        Me.tbLiegID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbLiegID.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbLiegID.Location = New System.Drawing.Point(126, 103)
        Me.tbLiegID.Name = "tbLiegID"
        Me.tbLiegID.ReadOnly = True
        Me.tbLiegID.Size = New System.Drawing.Size(227, 20)
        Me.tbLiegID.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Location = New System.Drawing.Point(3, 130)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Lieg-Widmung"
        '
        'tbLiegWidmung
        '
        Me.tbLiegWidmung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbLiegWidmung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbLiegWidmung.Location = New System.Drawing.Point(126, 128)
        Me.tbLiegWidmung.Name = "tbLiegWidmung"
        Me.tbLiegWidmung.ReadOnly = True
        Me.tbLiegWidmung.Size = New System.Drawing.Size(227, 20)
        Me.tbLiegWidmung.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Location = New System.Drawing.Point(3, 155)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Nettofläche (m²)"
        '
        'tbNettoflaeche
        '
        Me.tbNettoflaeche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNettoflaeche.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbNettoflaeche.Location = New System.Drawing.Point(126, 153)
        Me.tbNettoflaeche.Name = "tbNettoflaeche"
        Me.tbNettoflaeche.ReadOnly = True
        Me.tbNettoflaeche.Size = New System.Drawing.Size(227, 20)
        Me.tbNettoflaeche.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(409, 5)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Bezirk/Gemeinde"
        '
        'tbBezirk
        '
        Me.tbBezirk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBezirk.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBezirk.Location = New System.Drawing.Point(525, 3)
        Me.tbBezirk.Name = "tbBezirk"
        Me.tbBezirk.ReadOnly = True
        Me.tbBezirk.Size = New System.Drawing.Size(227, 20)
        Me.tbBezirk.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(409, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "KG-Name"
        '
        'tbKGName
        '
        Me.tbKGName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbKGName.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbKGName.Location = New System.Drawing.Point(525, 28)
        Me.tbKGName.Name = "tbKGName"
        Me.tbKGName.ReadOnly = True
        Me.tbKGName.Size = New System.Drawing.Size(227, 20)
        Me.tbKGName.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(409, 55)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "KG-Nr."
        '
        'tbkgnr
        '
        Me.tbkgnr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbkgnr.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbkgnr.Location = New System.Drawing.Point(525, 53)
        Me.tbkgnr.Name = "tbkgnr"
        Me.tbkgnr.ReadOnly = True
        Me.tbkgnr.Size = New System.Drawing.Size(227, 20)
        Me.tbkgnr.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(409, 80)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "EZ"
        '
        'tbEZ
        '
        Me.tbEZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEZ.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbEZ.Location = New System.Drawing.Point(525, 78)
        Me.tbEZ.Name = "tbEZ"
        Me.tbEZ.ReadOnly = True
        Me.tbEZ.Size = New System.Drawing.Size(227, 20)
        Me.tbEZ.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(409, 105)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "GRST-Nr."
        '
        'tbGRSTNR
        '
        Me.tbGRSTNR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbGRSTNR.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbGRSTNR.Location = New System.Drawing.Point(525, 103)
        Me.tbGRSTNR.Name = "tbGRSTNR"
        Me.tbGRSTNR.ReadOnly = True
        Me.tbGRSTNR.Size = New System.Drawing.Size(227, 20)
        Me.tbGRSTNR.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(409, 130)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "GRST-Fläche"
        '
        'tbGRSTFlaeche
        '
        Me.tbGRSTFlaeche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbGRSTFlaeche.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbGRSTFlaeche.Location = New System.Drawing.Point(525, 128)
        Me.tbGRSTFlaeche.Name = "tbGRSTFlaeche"
        Me.tbGRSTFlaeche.ReadOnly = True
        Me.tbGRSTFlaeche.Size = New System.Drawing.Size(227, 20)
        Me.tbGRSTFlaeche.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 192)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 7, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Bauteile"
        '
        'lvObjekt
        '
        Me.lvObjekt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colBez, Me.colAdr, Me.colJahr, Me.colNutzung, Me.colDMS, Me.colObjektIntern, Me.colHochbau, Me.colHKLS, Me.colElektro})
        Me.TableLayoutPanel1.SetColumnSpan(Me.lvObjekt, 6)
        Me.lvObjekt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvObjekt.FullRowSelect = True
        Me.lvObjekt.HideSelection = False
        Me.lvObjekt.Location = New System.Drawing.Point(3, 208)
        Me.lvObjekt.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lvObjekt.Name = "lvObjekt"
        Me.lvObjekt.Size = New System.Drawing.Size(749, 114)
        Me.lvObjekt.TabIndex = 27
        Me.lvObjekt.UseCompatibleStateImageBehavior = False
        Me.lvObjekt.View = System.Windows.Forms.View.Details
        '
        'colBez
        '
        Me.colBez.Text = "Bezeichnung"
        Me.colBez.Width = 220
        '
        'colAdr
        '
        Me.colAdr.Text = "Adresse"
        Me.colAdr.Width = 160
        '
        'colJahr
        '
        Me.colJahr.Text = "Jahr"
        Me.colJahr.Width = 50
        '
        'colNutzung
        '
        Me.colNutzung.Text = "Nutzung"
        Me.colNutzung.Width = 100
        '
        'colDMS
        '
        Me.colDMS.Text = "D"
        Me.colDMS.Width = 20
        '
        'colObjektIntern
        '
        Me.colObjektIntern.Text = "Objektmanagement"
        Me.colObjektIntern.Width = 120
        '
        'colHochbau
        '
        Me.colHochbau.Text = "Hochbau"
        Me.colHochbau.Width = 90
        '
        'colHKLS
        '
        Me.colHKLS.Text = "HKLS"
        Me.colHKLS.Width = 90
        '
        'colElektro
        '
        Me.colElektro.Text = "Elektro"
        Me.colElektro.Width = 90
        '
        'ucMGrunddaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucMGrunddaten"
        Me.Size = New System.Drawing.Size(786, 330)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbWirtschaftskoerper As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbAnschrift As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbObjekttyp As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbEigentumsverhaeltnis As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbLiegID As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbLiegWidmung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbNettoflaeche As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBezirk As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbKGName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbkgnr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbEZ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbGRSTNR As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbGRSTFlaeche As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lvObjekt As TORTERIO.TORTERIO_ListView
    Friend WithEvents colBez As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAdr As System.Windows.Forms.ColumnHeader
    Friend WithEvents colJahr As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNutzung As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDMS As System.Windows.Forms.ColumnHeader
    Friend WithEvents colObjektIntern As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHochbau As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHKLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents colElektro As System.Windows.Forms.ColumnHeader
End Class
