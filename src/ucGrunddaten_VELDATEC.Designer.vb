<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGrunddaten_VELDATEC
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbWirtschaftskoerper = New System.Windows.Forms.TextBox()
        Me.lvObjekt = New TORTERIO.TORTERIO_ListView()
        Me.colOBJID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBez = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBaujahr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tbAnschrift = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbObjekttyp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbEigentumsverhaeltnis = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbLiegID = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbBezirkGem = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tbKG = New System.Windows.Forms.TextBox()
        Me.tbSAP = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbGrundbuch = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tbGrundstuecke = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbWirtschaftskoerper, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lvObjekt, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnschrift, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbObjekttyp, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbEigentumsverhaeltnis, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbLiegID, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBezirkGem, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbKG, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbSAP, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.tbGrundbuch, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.tbGrundstuecke, 1, 5)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(911, 384)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Wirtschaftseinheit"
        '
        'tbWirtschaftskoerper
        '
        Me.tbWirtschaftskoerper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbWirtschaftskoerper.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbWirtschaftskoerper.Location = New System.Drawing.Point(179, 3)
        Me.tbWirtschaftskoerper.Name = "tbWirtschaftskoerper"
        Me.tbWirtschaftskoerper.ReadOnly = True
        Me.tbWirtschaftskoerper.Size = New System.Drawing.Size(273, 20)
        Me.tbWirtschaftskoerper.TabIndex = 1
        '
        'lvObjekt
        '
        Me.lvObjekt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colOBJID, Me.colBez, Me.colBaujahr})
        Me.TableLayoutPanel3.SetColumnSpan(Me.lvObjekt, 3)
        Me.lvObjekt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvObjekt.HideSelection = False
        Me.lvObjekt.Location = New System.Drawing.Point(3, 178)
        Me.lvObjekt.Name = "lvObjekt"
        Me.lvObjekt.Size = New System.Drawing.Size(625, 203)
        Me.lvObjekt.TabIndex = 7
        Me.lvObjekt.UseCompatibleStateImageBehavior = False
        Me.lvObjekt.View = System.Windows.Forms.View.Details
        '
        'colOBJID
        '
        Me.colOBJID.Text = "Objekt ID"
        Me.colOBJID.Width = 75
        '
        'colBez
        '
        Me.colBez.Text = "Bezeichnung"
        Me.colBez.Width = 300
        '
        'colBaujahr
        '
        Me.colBaujahr.Text = "Baujahr"
        Me.colBaujahr.Width = 120
        '
        'tbAnschrift
        '
        Me.tbAnschrift.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAnschrift.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAnschrift.Location = New System.Drawing.Point(634, 3)
        Me.tbAnschrift.Name = "tbAnschrift"
        Me.tbAnschrift.ReadOnly = True
        Me.tbAnschrift.Size = New System.Drawing.Size(274, 20)
        Me.tbAnschrift.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(458, 5)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Anschrift"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 30)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Objekttyp"
        '
        'tbObjekttyp
        '
        Me.tbObjekttyp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbObjekttyp.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbObjekttyp.Location = New System.Drawing.Point(179, 28)
        Me.tbObjekttyp.Name = "tbObjekttyp"
        Me.tbObjekttyp.ReadOnly = True
        Me.tbObjekttyp.Size = New System.Drawing.Size(273, 20)
        Me.tbObjekttyp.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(458, 30)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(101, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Eigentumsverhältnis"
        '
        'tbEigentumsverhaeltnis
        '
        Me.tbEigentumsverhaeltnis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEigentumsverhaeltnis.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbEigentumsverhaeltnis.Location = New System.Drawing.Point(634, 28)
        Me.tbEigentumsverhaeltnis.Name = "tbEigentumsverhaeltnis"
        Me.tbEigentumsverhaeltnis.ReadOnly = True
        Me.tbEigentumsverhaeltnis.Size = New System.Drawing.Size(274, 20)
        Me.tbEigentumsverhaeltnis.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 55)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "LiegenschaftsID"
        '
        'tbLiegID
        '
        Me.tbLiegID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbLiegID.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbLiegID.Location = New System.Drawing.Point(179, 53)
        Me.tbLiegID.Name = "tbLiegID"
        Me.tbLiegID.ReadOnly = True
        Me.tbLiegID.Size = New System.Drawing.Size(273, 20)
        Me.tbLiegID.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 80)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Bezirk, Gemeinde"
        '
        'tbBezirkGem
        '
        Me.tbBezirkGem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBezirkGem.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBezirkGem.Location = New System.Drawing.Point(179, 78)
        Me.tbBezirkGem.Name = "tbBezirkGem"
        Me.tbBezirkGem.ReadOnly = True
        Me.tbBezirkGem.Size = New System.Drawing.Size(273, 20)
        Me.tbBezirkGem.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(458, 80)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "KGNr / KGName"
        '
        'tbKG
        '
        Me.tbKG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbKG.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbKG.Location = New System.Drawing.Point(634, 78)
        Me.tbKG.Name = "tbKG"
        Me.tbKG.ReadOnly = True
        Me.tbKG.Size = New System.Drawing.Size(274, 20)
        Me.tbKG.TabIndex = 1
        '
        'tbSAP
        '
        Me.tbSAP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbSAP.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbSAP.Location = New System.Drawing.Point(634, 53)
        Me.tbSAP.Name = "tbSAP"
        Me.tbSAP.ReadOnly = True
        Me.tbSAP.Size = New System.Drawing.Size(274, 20)
        Me.tbSAP.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(458, 55)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "SAP-Wirtschaftseinheit"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 105)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "GrstFläche lt. Grundbuch"
        '
        'tbGrundbuch
        '
        Me.tbGrundbuch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbGrundbuch.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbGrundbuch.Location = New System.Drawing.Point(179, 103)
        Me.tbGrundbuch.Name = "tbGrundbuch"
        Me.tbGrundbuch.ReadOnly = True
        Me.tbGrundbuch.Size = New System.Drawing.Size(273, 20)
        Me.tbGrundbuch.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 130)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Dazugehörige Grundstücke"
        '
        'tbGrundstuecke
        '
        Me.tbGrundstuecke.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbGrundstuecke.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbGrundstuecke, 3)
        Me.tbGrundstuecke.Location = New System.Drawing.Point(179, 128)
        Me.tbGrundstuecke.Name = "tbGrundstuecke"
        Me.tbGrundstuecke.ReadOnly = True
        Me.tbGrundstuecke.Size = New System.Drawing.Size(729, 20)
        Me.tbGrundstuecke.TabIndex = 1
        '
        'ucGrunddaten_VELDATEC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucGrunddaten_VELDATEC"
        Me.Size = New System.Drawing.Size(911, 384)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbWirtschaftskoerper As System.Windows.Forms.TextBox
    Friend WithEvents tbAnschrift As System.Windows.Forms.TextBox
    Friend WithEvents tbObjekttyp As System.Windows.Forms.TextBox
    Friend WithEvents tbEigentumsverhaeltnis As System.Windows.Forms.TextBox
    Friend WithEvents tbLiegID As System.Windows.Forms.TextBox
    Friend WithEvents tbSAP As System.Windows.Forms.TextBox
    Friend WithEvents tbGrundstuecke As System.Windows.Forms.TextBox
    Friend WithEvents tbKG As System.Windows.Forms.TextBox
    Friend WithEvents tbGrundbuch As System.Windows.Forms.TextBox
    Friend WithEvents tbBezirkGem As System.Windows.Forms.TextBox
    Friend WithEvents lvObjekt As System.Windows.Forms.ListView
    Friend WithEvents colOBJID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBez As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBaujahr As System.Windows.Forms.ColumnHeader

End Class
