<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGrunddaten_RenreDex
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
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbEigentumsCode = New System.Windows.Forms.TextBox
        Me.tbFirmaVertrag = New System.Windows.Forms.TextBox
        Me.tbAnsprechpersonVertrag = New System.Windows.Forms.TextBox
        Me.tbAdresseVertrag = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbTelVertrag = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbMailVertrag = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbVerkehrswert = New System.Windows.Forms.TextBox
        Me.tbRestbuchwert = New System.Windows.Forms.TextBox
        Me.tbBesonderes = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbFirmaVerwaltung = New System.Windows.Forms.TextBox
        Me.tbAdresseVerwaltung = New System.Windows.Forms.TextBox
        Me.tbNameHT = New System.Windows.Forms.TextBox
        Me.tbTelHT = New System.Windows.Forms.TextBox
        Me.tbEmailHT = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tbDTVerkehrswert = New System.Windows.Forms.TextBox
        Me.tbDTRestbuchwert = New System.Windows.Forms.TextBox
        Me.tbTelVerwaltung = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbPLZOrt = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbNameSchaetzer = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbFirmaSchaetzer = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbAdresseSchaetzer = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbPLZOrtSchaetzer = New System.Windows.Forms.TextBox
        Me.lAnsprechPartner = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.tbAnmerkung = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 8
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.85714!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.57143!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.57143!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbEigentumsCode, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFirmaVertrag, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnsprechpersonVertrag, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAdresseVertrag, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.tbTelVertrag, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.tbMailVertrag, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.tbVerkehrswert, 2, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.tbRestbuchwert, 2, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBesonderes, 2, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFirmaVerwaltung, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAdresseVerwaltung, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNameHT, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbTelHT, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbEmailHT, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 3, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 3, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.tbDTVerkehrswert, 4, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.tbDTRestbuchwert, 4, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.tbTelVerwaltung, 4, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbPLZOrt, 4, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 5, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNameSchaetzer, 6, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 5, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 5, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFirmaSchaetzer, 6, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 5, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAdresseSchaetzer, 6, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 5, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.tbPLZOrtSchaetzer, 6, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.lAnsprechPartner, 4, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnmerkung, 2, 10)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 11
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(904, 340)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Eigentumscode"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label14, 2)
        Me.Label14.Location = New System.Drawing.Point(3, 30)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Firma"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label15, 2)
        Me.Label15.Location = New System.Drawing.Point(3, 55)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Ansprechperson"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label16, 2)
        Me.Label16.Location = New System.Drawing.Point(3, 80)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Adresse"
        '
        'tbEigentumsCode
        '
        Me.tbEigentumsCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEigentumsCode.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbEigentumsCode.Location = New System.Drawing.Point(112, 3)
        Me.tbEigentumsCode.Name = "tbEigentumsCode"
        Me.tbEigentumsCode.ReadOnly = True
        Me.tbEigentumsCode.Size = New System.Drawing.Size(232, 20)
        Me.tbEigentumsCode.TabIndex = 1
        '
        'tbFirmaVertrag
        '
        Me.tbFirmaVertrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFirmaVertrag.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFirmaVertrag.Location = New System.Drawing.Point(112, 28)
        Me.tbFirmaVertrag.Name = "tbFirmaVertrag"
        Me.tbFirmaVertrag.ReadOnly = True
        Me.tbFirmaVertrag.Size = New System.Drawing.Size(232, 20)
        Me.tbFirmaVertrag.TabIndex = 1
        '
        'tbAnsprechpersonVertrag
        '
        Me.tbAnsprechpersonVertrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAnsprechpersonVertrag.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAnsprechpersonVertrag.Location = New System.Drawing.Point(112, 53)
        Me.tbAnsprechpersonVertrag.Name = "tbAnsprechpersonVertrag"
        Me.tbAnsprechpersonVertrag.ReadOnly = True
        Me.tbAnsprechpersonVertrag.Size = New System.Drawing.Size(232, 20)
        Me.tbAnsprechpersonVertrag.TabIndex = 1
        '
        'tbAdresseVertrag
        '
        Me.tbAdresseVertrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAdresseVertrag.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAdresseVertrag.Location = New System.Drawing.Point(112, 78)
        Me.tbAdresseVertrag.Name = "tbAdresseVertrag"
        Me.tbAdresseVertrag.ReadOnly = True
        Me.tbAdresseVertrag.Size = New System.Drawing.Size(232, 20)
        Me.tbAdresseVertrag.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label17, 2)
        Me.Label17.Location = New System.Drawing.Point(3, 105)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Tel.Nr."
        '
        'tbTelVertrag
        '
        Me.tbTelVertrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTelVertrag.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbTelVertrag.Location = New System.Drawing.Point(112, 103)
        Me.tbTelVertrag.Name = "tbTelVertrag"
        Me.tbTelVertrag.ReadOnly = True
        Me.tbTelVertrag.Size = New System.Drawing.Size(232, 20)
        Me.tbTelVertrag.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Location = New System.Drawing.Point(3, 130)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Mail"
        '
        'tbMailVertrag
        '
        Me.tbMailVertrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMailVertrag.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbMailVertrag.Location = New System.Drawing.Point(112, 128)
        Me.tbMailVertrag.Name = "tbMailVertrag"
        Me.tbMailVertrag.ReadOnly = True
        Me.tbMailVertrag.Size = New System.Drawing.Size(232, 20)
        Me.tbMailVertrag.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Location = New System.Drawing.Point(3, 180)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Verkehrswert"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Location = New System.Drawing.Point(3, 205)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Restbuchwert"
        '
        'tbVerkehrswert
        '
        Me.tbVerkehrswert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbVerkehrswert.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbVerkehrswert.Location = New System.Drawing.Point(112, 178)
        Me.tbVerkehrswert.Name = "tbVerkehrswert"
        Me.tbVerkehrswert.ReadOnly = True
        Me.tbVerkehrswert.Size = New System.Drawing.Size(232, 20)
        Me.tbVerkehrswert.TabIndex = 2
        '
        'tbRestbuchwert
        '
        Me.tbRestbuchwert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRestbuchwert.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbRestbuchwert.Location = New System.Drawing.Point(112, 203)
        Me.tbRestbuchwert.Name = "tbRestbuchwert"
        Me.tbRestbuchwert.ReadOnly = True
        Me.tbRestbuchwert.Size = New System.Drawing.Size(232, 20)
        Me.tbRestbuchwert.TabIndex = 2
        '
        'tbBesonderes
        '
        Me.tbBesonderes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBesonderes.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBesonderes.Location = New System.Drawing.Point(112, 228)
        Me.tbBesonderes.Name = "tbBesonderes"
        Me.tbBesonderes.ReadOnly = True
        Me.tbBesonderes.Size = New System.Drawing.Size(232, 20)
        Me.tbBesonderes.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(350, 5)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Verwaltung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(350, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firma"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(350, 55)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Adresse"
        '
        'tbFirmaVerwaltung
        '
        Me.tbFirmaVerwaltung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFirmaVerwaltung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFirmaVerwaltung.Location = New System.Drawing.Point(434, 28)
        Me.tbFirmaVerwaltung.Name = "tbFirmaVerwaltung"
        Me.tbFirmaVerwaltung.ReadOnly = True
        Me.tbFirmaVerwaltung.Size = New System.Drawing.Size(153, 20)
        Me.tbFirmaVerwaltung.TabIndex = 1
        '
        'tbAdresseVerwaltung
        '
        Me.tbAdresseVerwaltung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAdresseVerwaltung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAdresseVerwaltung.Location = New System.Drawing.Point(434, 53)
        Me.tbAdresseVerwaltung.Name = "tbAdresseVerwaltung"
        Me.tbAdresseVerwaltung.ReadOnly = True
        Me.tbAdresseVerwaltung.Size = New System.Drawing.Size(153, 20)
        Me.tbAdresseVerwaltung.TabIndex = 1
        '
        'tbNameHT
        '
        Me.tbNameHT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNameHT.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbNameHT.Location = New System.Drawing.Point(681, 28)
        Me.tbNameHT.Name = "tbNameHT"
        Me.tbNameHT.ReadOnly = True
        Me.tbNameHT.Size = New System.Drawing.Size(153, 20)
        Me.tbNameHT.TabIndex = 2
        '
        'tbTelHT
        '
        Me.tbTelHT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTelHT.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbTelHT.Location = New System.Drawing.Point(681, 53)
        Me.tbTelHT.Name = "tbTelHT"
        Me.tbTelHT.ReadOnly = True
        Me.tbTelHT.Size = New System.Drawing.Size(153, 20)
        Me.tbTelHT.TabIndex = 2
        '
        'tbEmailHT
        '
        Me.tbEmailHT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEmailHT.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbEmailHT.Location = New System.Drawing.Point(681, 78)
        Me.tbEmailHT.Name = "tbEmailHT"
        Me.tbEmailHT.ReadOnly = True
        Me.tbEmailHT.Size = New System.Drawing.Size(153, 20)
        Me.tbEmailHT.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(593, 30)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Name"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(593, 55)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Tel.Nr."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(593, 80)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Email"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(593, 5)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 20)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Haustechniker"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(350, 180)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Datum"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(350, 205)
        Me.Label24.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Datum"
        '
        'tbDTVerkehrswert
        '
        Me.tbDTVerkehrswert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDTVerkehrswert.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbDTVerkehrswert.Location = New System.Drawing.Point(434, 178)
        Me.tbDTVerkehrswert.Name = "tbDTVerkehrswert"
        Me.tbDTVerkehrswert.ReadOnly = True
        Me.tbDTVerkehrswert.Size = New System.Drawing.Size(153, 20)
        Me.tbDTVerkehrswert.TabIndex = 2
        '
        'tbDTRestbuchwert
        '
        Me.tbDTRestbuchwert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDTRestbuchwert.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbDTRestbuchwert.Location = New System.Drawing.Point(434, 203)
        Me.tbDTRestbuchwert.Name = "tbDTRestbuchwert"
        Me.tbDTRestbuchwert.ReadOnly = True
        Me.tbDTRestbuchwert.Size = New System.Drawing.Size(153, 20)
        Me.tbDTRestbuchwert.TabIndex = 2
        '
        'tbTelVerwaltung
        '
        Me.tbTelVerwaltung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTelVerwaltung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbTelVerwaltung.Location = New System.Drawing.Point(434, 103)
        Me.tbTelVerwaltung.Name = "tbTelVerwaltung"
        Me.tbTelVerwaltung.ReadOnly = True
        Me.tbTelVerwaltung.Size = New System.Drawing.Size(153, 20)
        Me.tbTelVerwaltung.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(350, 105)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Tel.Nr."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(350, 80)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "PLZ / Ort"
        '
        'tbPLZOrt
        '
        Me.tbPLZOrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPLZOrt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbPLZOrt.Location = New System.Drawing.Point(434, 78)
        Me.tbPLZOrt.Name = "tbPLZOrt"
        Me.tbPLZOrt.ReadOnly = True
        Me.tbPLZOrt.Size = New System.Drawing.Size(153, 20)
        Me.tbPLZOrt.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(593, 130)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Bewertung"
        '
        'tbNameSchaetzer
        '
        Me.tbNameSchaetzer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNameSchaetzer.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbNameSchaetzer.Location = New System.Drawing.Point(681, 153)
        Me.tbNameSchaetzer.Name = "tbNameSchaetzer"
        Me.tbNameSchaetzer.ReadOnly = True
        Me.tbNameSchaetzer.Size = New System.Drawing.Size(153, 20)
        Me.tbNameSchaetzer.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(593, 155)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Name"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(593, 180)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Firma"
        '
        'tbFirmaSchaetzer
        '
        Me.tbFirmaSchaetzer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFirmaSchaetzer.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFirmaSchaetzer.Location = New System.Drawing.Point(681, 178)
        Me.tbFirmaSchaetzer.Name = "tbFirmaSchaetzer"
        Me.tbFirmaSchaetzer.ReadOnly = True
        Me.tbFirmaSchaetzer.Size = New System.Drawing.Size(153, 20)
        Me.tbFirmaSchaetzer.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(593, 205)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Adresse"
        '
        'tbAdresseSchaetzer
        '
        Me.tbAdresseSchaetzer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAdresseSchaetzer.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAdresseSchaetzer.Location = New System.Drawing.Point(681, 203)
        Me.tbAdresseSchaetzer.Name = "tbAdresseSchaetzer"
        Me.tbAdresseSchaetzer.ReadOnly = True
        Me.tbAdresseSchaetzer.Size = New System.Drawing.Size(153, 20)
        Me.tbAdresseSchaetzer.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(593, 230)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "PLZ / Ort"
        '
        'tbPLZOrtSchaetzer
        '
        Me.tbPLZOrtSchaetzer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPLZOrtSchaetzer.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbPLZOrtSchaetzer.Location = New System.Drawing.Point(681, 228)
        Me.tbPLZOrtSchaetzer.Name = "tbPLZOrtSchaetzer"
        Me.tbPLZOrtSchaetzer.ReadOnly = True
        Me.tbPLZOrtSchaetzer.Size = New System.Drawing.Size(153, 20)
        Me.tbPLZOrtSchaetzer.TabIndex = 2
        '
        'lAnsprechPartner
        '
        Me.lAnsprechPartner.AutoSize = True
        Me.lAnsprechPartner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lAnsprechPartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAnsprechPartner.Location = New System.Drawing.Point(434, 130)
        Me.lAnsprechPartner.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lAnsprechPartner.Name = "lAnsprechPartner"
        Me.lAnsprechPartner.Size = New System.Drawing.Size(85, 13)
        Me.lAnsprechPartner.TabIndex = 0
        Me.lAnsprechPartner.Text = "Ansprechpartner"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label7, 2)
        Me.Label7.Location = New System.Drawing.Point(3, 255)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 26)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Anmerkung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Liegenschaft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label27, 2)
        Me.Label27.Location = New System.Drawing.Point(3, 230)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Besonderes"
        '
        'tbAnmerkung
        '
        Me.tbAnmerkung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbAnmerkung, 5)
        Me.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbAnmerkung.Location = New System.Drawing.Point(112, 253)
        Me.tbAnmerkung.Multiline = True
        Me.tbAnmerkung.Name = "tbAnmerkung"
        Me.tbAnmerkung.ReadOnly = True
        Me.tbAnmerkung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbAnmerkung.Size = New System.Drawing.Size(722, 84)
        Me.tbAnmerkung.TabIndex = 2
        '
        'ucGrunddaten_RenreDex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucGrunddaten_RenreDex"
        Me.Size = New System.Drawing.Size(904, 340)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbEigentumsCode As System.Windows.Forms.TextBox
    Friend WithEvents tbFirmaVertrag As System.Windows.Forms.TextBox
    Friend WithEvents tbAnsprechpersonVertrag As System.Windows.Forms.TextBox
    Friend WithEvents tbAdresseVertrag As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbTelVertrag As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbMailVertrag As System.Windows.Forms.TextBox
    Friend WithEvents tbTelVerwaltung As System.Windows.Forms.TextBox
    Friend WithEvents lAnsprechPartner As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbFirmaVerwaltung As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbAdresseVerwaltung As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbVerkehrswert As System.Windows.Forms.TextBox
    Friend WithEvents tbRestbuchwert As System.Windows.Forms.TextBox
    Friend WithEvents tbBesonderes As System.Windows.Forms.TextBox
    Friend WithEvents tbNameSchaetzer As System.Windows.Forms.TextBox
    Friend WithEvents tbFirmaSchaetzer As System.Windows.Forms.TextBox
    Friend WithEvents tbAdresseSchaetzer As System.Windows.Forms.TextBox
    Friend WithEvents tbNameHT As System.Windows.Forms.TextBox
    Friend WithEvents tbTelHT As System.Windows.Forms.TextBox
    Friend WithEvents tbEmailHT As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbDTVerkehrswert As System.Windows.Forms.TextBox
    Friend WithEvents tbDTRestbuchwert As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbPLZOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbPLZOrtSchaetzer As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tbAnmerkung As System.Windows.Forms.TextBox

End Class
