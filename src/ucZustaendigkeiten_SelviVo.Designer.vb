<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZustaendigkeiten_SelviVo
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvZusaetzlichePerson = New TORTERIO.TORTERIO_ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lvObjekt = New TORTERIO.TORTERIO_ListView()
        Me.colBez = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHB = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHKLS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colEl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colExtern = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgMieter = New TORTERIO.TORTERIO_DataGridView()
        Me.colBT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDokname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTooltip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDok = New TORTERIO.TORTERIO_LinkColumn()
        Me.tbAnmerkung = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgMieter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lvZusaetzlichePerson, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lvObjekt, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.dgMieter, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnmerkung, 0, 5)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(746, 543)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'lvZusaetzlichePerson
        '
        Me.lvZusaetzlichePerson.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader11, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.TableLayoutPanel3.SetColumnSpan(Me.lvZusaetzlichePerson, 5)
        Me.lvZusaetzlichePerson.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvZusaetzlichePerson.HideSelection = False
        Me.lvZusaetzlichePerson.Location = New System.Drawing.Point(3, 160)
        Me.lvZusaetzlichePerson.Name = "lvZusaetzlichePerson"
        Me.lvZusaetzlichePerson.Size = New System.Drawing.Size(710, 109)
        Me.lvZusaetzlichePerson.TabIndex = 10
        Me.lvZusaetzlichePerson.UseCompatibleStateImageBehavior = False
        Me.lvZusaetzlichePerson.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "BT"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Enste Schäden"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Hülle"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Innen"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Wartung"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Zus. Vereinbarungen"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Anstrahlkontrolle"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Einhausung"
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Reinigung"
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Trinkwasserkontrolle"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Umwälzkontrolle"
        Me.ColumnHeader10.Width = 120
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(205, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Zuständigkeiten / Ansprechpartner"
        '
        'lvObjekt
        '
        Me.lvObjekt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colBez, Me.colSI, Me.colHB, Me.colHKLS, Me.colEl, Me.colExtern})
        Me.TableLayoutPanel3.SetColumnSpan(Me.lvObjekt, 5)
        Me.lvObjekt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvObjekt.HideSelection = False
        Me.lvObjekt.Location = New System.Drawing.Point(3, 23)
        Me.lvObjekt.Name = "lvObjekt"
        Me.lvObjekt.Size = New System.Drawing.Size(710, 109)
        Me.lvObjekt.TabIndex = 7
        Me.lvObjekt.UseCompatibleStateImageBehavior = False
        Me.lvObjekt.View = System.Windows.Forms.View.Details
        '
        'colBez
        '
        Me.colBez.Text = "Bezeichnung"
        Me.colBez.Width = 250
        '
        'colSI
        '
        Me.colSI.Text = "EIG-Vertreter"
        Me.colSI.Width = 155
        '
        'colHB
        '
        Me.colHB.Text = "Hochbau"
        Me.colHB.Width = 155
        '
        'colHKLS
        '
        Me.colHKLS.Text = "HKLS"
        Me.colHKLS.Width = 100
        '
        'colEl
        '
        Me.colEl.Text = "Elektro"
        Me.colEl.Width = 205
        '
        'colExtern
        '
        Me.colExtern.Text = "Extern"
        Me.colExtern.Width = 150
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 143)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Zuständigkeit Gebäudeerhaltung"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 417)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Verträge"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 275)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Anmerkung"
        '
        'dgMieter
        '
        Me.dgMieter.AllowUserToAddRows = False
        Me.dgMieter.AllowUserToDeleteRows = False
        Me.dgMieter.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Cornsilk
        Me.dgMieter.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMieter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMieter.BackgroundColor = System.Drawing.Color.White
        Me.dgMieter.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(151, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(151, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMieter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgMieter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMieter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBT, Me.colCategory, Me.colDokname, Me.colTooltip, Me.colBemerkung, Me.colDok})
        Me.TableLayoutPanel3.SetColumnSpan(Me.dgMieter, 5)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMieter.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgMieter.EnableHeadersVisualStyles = False
        Me.dgMieter.Location = New System.Drawing.Point(0, 431)
        Me.dgMieter.Margin = New System.Windows.Forms.Padding(0)
        Me.dgMieter.MultiSelect = False
        Me.dgMieter.Name = "dgMieter"
        Me.dgMieter.ReadOnly = True
        Me.dgMieter.RowHeadersWidth = 25
        Me.dgMieter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgMieter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMieter.ShowEditingIcon = False
        Me.dgMieter.Size = New System.Drawing.Size(716, 112)
        Me.dgMieter.TabIndex = 13
        '
        'colBT
        '
        Me.colBT.DataPropertyName = "objid"
        Me.colBT.HeaderText = "BT"
        Me.colBT.Name = "colBT"
        Me.colBT.ReadOnly = True
        Me.colBT.Width = 40
        '
        'colCategory
        '
        Me.colCategory.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCategory.DataPropertyName = "Unterkategorie"
        Me.colCategory.HeaderText = "Unterkategorie"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.ReadOnly = True
        '
        'colDokname
        '
        Me.colDokname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDokname.DataPropertyName = "Dokumentenname"
        Me.colDokname.HeaderText = "Bezeichnung"
        Me.colDokname.Name = "colDokname"
        Me.colDokname.ReadOnly = True
        '
        'colTooltip
        '
        Me.colTooltip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colTooltip.DataPropertyName = "Tooltip"
        Me.colTooltip.HeaderText = "Kurzinfo"
        Me.colTooltip.Name = "colTooltip"
        Me.colTooltip.ReadOnly = True
        '
        'colBemerkung
        '
        Me.colBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colBemerkung.DataPropertyName = "Dokumentenbeschreibung"
        Me.colBemerkung.HeaderText = "Beschreibung"
        Me.colBemerkung.Name = "colBemerkung"
        Me.colBemerkung.ReadOnly = True
        '
        'colDok
        '
        Me.colDok.DataPropertyName = "Dokumente"
        Me.colDok.HeaderText = "Dok"
        Me.colDok.Name = "colDok"
        Me.colDok.ReadOnly = True
        '
        'tbAnmerkung
        '
        Me.tbAnmerkung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbAnmerkung, 5)
        Me.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbAnmerkung.Location = New System.Drawing.Point(3, 297)
        Me.tbAnmerkung.Multiline = True
        Me.tbAnmerkung.Name = "tbAnmerkung"
        Me.tbAnmerkung.ReadOnly = True
        Me.tbAnmerkung.Size = New System.Drawing.Size(710, 109)
        Me.tbAnmerkung.TabIndex = 15
        '
        'ucZustaendigkeiten_SelviVo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucZustaendigkeiten_SelviVo"
        Me.Size = New System.Drawing.Size(746, 543)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.dgMieter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lvObjekt As System.Windows.Forms.ListView
    Friend WithEvents colBez As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSI As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHB As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHKLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEl As System.Windows.Forms.ColumnHeader
    Friend WithEvents colExtern As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lvZusaetzlichePerson As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgMieter As TORTERIO.TORTERIO_DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbAnmerkung As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBT As DataGridViewTextBoxColumn
    Friend WithEvents colCategory As DataGridViewTextBoxColumn
    Friend WithEvents colDokname As DataGridViewTextBoxColumn
    Friend WithEvents colTooltip As DataGridViewTextBoxColumn
    Friend WithEvents colBemerkung As DataGridViewTextBoxColumn
    Friend WithEvents colDok As TORTERIO.TORTERIO_LinkColumn
End Class
