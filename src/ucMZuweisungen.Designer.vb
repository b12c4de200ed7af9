<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMZuweisungen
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
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbRaumGesamt = New System.Windows.Forms.TextBox()
        Me.tbRaumBelegt = New System.Windows.Forms.TextBox()
        Me.tbKosten = New System.Windows.Forms.TextBox()
        Me.tbReinigung = New System.Windows.Forms.TextBox()
        Me.tbFlaechenzuw = New System.Windows.Forms.TextBox()
        Me.tbRaumBelegtPro = New System.Windows.Forms.TextBox()
        Me.tbKostenPro = New System.Windows.Forms.TextBox()
        Me.tbReinigungPro = New System.Windows.Forms.TextBox()
        Me.tbFlaechenzuwPro = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbParkplatzGesamt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbParkplatzBelegt = New System.Windows.Forms.TextBox()
        Me.tbParkplatzBelegtPro = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbTuerGesamt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbZylinder = New System.Windows.Forms.TextBox()
        Me.tbZylinderPro = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbAufzug = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbAufzugZug = New System.Windows.Forms.TextBox()
        Me.tbAufzugZugPro = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tbRaumGesamt, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tbRaumBelegt, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbKosten, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbReinigung, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.tbFlaechenzuw, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tbRaumBelegtPro, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbKostenPro, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbReinigungPro, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.tbFlaechenzuwPro, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tbParkplatzGesamt, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbParkplatzBelegt, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbParkplatzBelegtPro, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label39, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbTuerGesamt, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.tbZylinder, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.tbZylinderPro, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 10, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tbAufzug, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.tbAufzugZug, 7, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.tbAufzugZugPro, 9, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label41, 10, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(923, 153)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Räume gesamt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Räume belegt"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 55)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Kostenstellen"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 80)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Reinigung"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 105)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Flächenzuweisung"
        '
        'tbRaumGesamt
        '
        Me.tbRaumGesamt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRaumGesamt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbRaumGesamt.Location = New System.Drawing.Point(173, 3)
        Me.tbRaumGesamt.Name = "tbRaumGesamt"
        Me.tbRaumGesamt.ReadOnly = True
        Me.tbRaumGesamt.Size = New System.Drawing.Size(69, 20)
        Me.tbRaumGesamt.TabIndex = 1
        '
        'tbRaumBelegt
        '
        Me.tbRaumBelegt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRaumBelegt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbRaumBelegt.Location = New System.Drawing.Point(173, 28)
        Me.tbRaumBelegt.Name = "tbRaumBelegt"
        Me.tbRaumBelegt.ReadOnly = True
        Me.tbRaumBelegt.Size = New System.Drawing.Size(69, 20)
        Me.tbRaumBelegt.TabIndex = 1
        '
        'tbKosten
        '
        Me.tbKosten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbKosten.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbKosten.Location = New System.Drawing.Point(173, 53)
        Me.tbKosten.Name = "tbKosten"
        Me.tbKosten.ReadOnly = True
        Me.tbKosten.Size = New System.Drawing.Size(69, 20)
        Me.tbKosten.TabIndex = 1
        '
        'tbReinigung
        '
        Me.tbReinigung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbReinigung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbReinigung.Location = New System.Drawing.Point(173, 78)
        Me.tbReinigung.Name = "tbReinigung"
        Me.tbReinigung.ReadOnly = True
        Me.tbReinigung.Size = New System.Drawing.Size(69, 20)
        Me.tbReinigung.TabIndex = 1
        '
        'tbFlaechenzuw
        '
        Me.tbFlaechenzuw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFlaechenzuw.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFlaechenzuw.Location = New System.Drawing.Point(173, 103)
        Me.tbFlaechenzuw.Name = "tbFlaechenzuw"
        Me.tbFlaechenzuw.ReadOnly = True
        Me.tbFlaechenzuw.Size = New System.Drawing.Size(69, 20)
        Me.tbFlaechenzuw.TabIndex = 1
        '
        'tbRaumBelegtPro
        '
        Me.tbRaumBelegtPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRaumBelegtPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbRaumBelegtPro.Location = New System.Drawing.Point(263, 28)
        Me.tbRaumBelegtPro.Name = "tbRaumBelegtPro"
        Me.tbRaumBelegtPro.ReadOnly = True
        Me.tbRaumBelegtPro.Size = New System.Drawing.Size(34, 20)
        Me.tbRaumBelegtPro.TabIndex = 1
        Me.tbRaumBelegtPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbKostenPro
        '
        Me.tbKostenPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbKostenPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbKostenPro.Location = New System.Drawing.Point(263, 53)
        Me.tbKostenPro.Name = "tbKostenPro"
        Me.tbKostenPro.ReadOnly = True
        Me.tbKostenPro.Size = New System.Drawing.Size(34, 20)
        Me.tbKostenPro.TabIndex = 1
        Me.tbKostenPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbReinigungPro
        '
        Me.tbReinigungPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbReinigungPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbReinigungPro.Location = New System.Drawing.Point(263, 78)
        Me.tbReinigungPro.Name = "tbReinigungPro"
        Me.tbReinigungPro.ReadOnly = True
        Me.tbReinigungPro.Size = New System.Drawing.Size(34, 20)
        Me.tbReinigungPro.TabIndex = 1
        Me.tbReinigungPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbFlaechenzuwPro
        '
        Me.tbFlaechenzuwPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFlaechenzuwPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFlaechenzuwPro.Location = New System.Drawing.Point(263, 103)
        Me.tbFlaechenzuwPro.Name = "tbFlaechenzuwPro"
        Me.tbFlaechenzuwPro.ReadOnly = True
        Me.tbFlaechenzuwPro.Size = New System.Drawing.Size(34, 20)
        Me.tbFlaechenzuwPro.TabIndex = 1
        Me.tbFlaechenzuwPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(303, 30)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "%"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(303, 55)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 13)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "%"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(303, 80)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 13)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "%"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(303, 105)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(444, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Parkplätze gesamt"
        '
        'tbParkplatzGesamt
        '
        Me.tbParkplatzGesamt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbParkplatzGesamt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbParkplatzGesamt.Location = New System.Drawing.Point(594, 3)
        Me.tbParkplatzGesamt.Name = "tbParkplatzGesamt"
        Me.tbParkplatzGesamt.ReadOnly = True
        Me.tbParkplatzGesamt.Size = New System.Drawing.Size(69, 20)
        Me.tbParkplatzGesamt.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(444, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Parkplätze belegt"
        '
        'tbParkplatzBelegt
        '
        Me.tbParkplatzBelegt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbParkplatzBelegt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbParkplatzBelegt.Location = New System.Drawing.Point(594, 28)
        Me.tbParkplatzBelegt.Name = "tbParkplatzBelegt"
        Me.tbParkplatzBelegt.ReadOnly = True
        Me.tbParkplatzBelegt.Size = New System.Drawing.Size(69, 20)
        Me.tbParkplatzBelegt.TabIndex = 1
        '
        'tbParkplatzBelegtPro
        '
        Me.tbParkplatzBelegtPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbParkplatzBelegtPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbParkplatzBelegtPro.Location = New System.Drawing.Point(684, 28)
        Me.tbParkplatzBelegtPro.Name = "tbParkplatzBelegtPro"
        Me.tbParkplatzBelegtPro.ReadOnly = True
        Me.tbParkplatzBelegtPro.Size = New System.Drawing.Size(34, 20)
        Me.tbParkplatzBelegtPro.TabIndex = 1
        Me.tbParkplatzBelegtPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(724, 30)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(444, 55)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Türen gesamt"
        '
        'tbTuerGesamt
        '
        Me.tbTuerGesamt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTuerGesamt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbTuerGesamt.Location = New System.Drawing.Point(594, 53)
        Me.tbTuerGesamt.Name = "tbTuerGesamt"
        Me.tbTuerGesamt.ReadOnly = True
        Me.tbTuerGesamt.Size = New System.Drawing.Size(69, 20)
        Me.tbTuerGesamt.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(444, 80)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Zylinder zugewiesen"
        '
        'tbZylinder
        '
        Me.tbZylinder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbZylinder.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbZylinder.Location = New System.Drawing.Point(594, 78)
        Me.tbZylinder.Name = "tbZylinder"
        Me.tbZylinder.ReadOnly = True
        Me.tbZylinder.Size = New System.Drawing.Size(69, 20)
        Me.tbZylinder.TabIndex = 1
        '
        'tbZylinderPro
        '
        Me.tbZylinderPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbZylinderPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbZylinderPro.Location = New System.Drawing.Point(684, 78)
        Me.tbZylinderPro.Name = "tbZylinderPro"
        Me.tbZylinderPro.ReadOnly = True
        Me.tbZylinderPro.Size = New System.Drawing.Size(34, 20)
        Me.tbZylinderPro.TabIndex = 1
        Me.tbZylinderPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(724, 80)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(444, 105)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Aufzüge gesamt"
        '
        'tbAufzug
        '
        Me.tbAufzug.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAufzug.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAufzug.Location = New System.Drawing.Point(594, 103)
        Me.tbAufzug.Name = "tbAufzug"
        Me.tbAufzug.ReadOnly = True
        Me.tbAufzug.Size = New System.Drawing.Size(69, 20)
        Me.tbAufzug.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(444, 130)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Aufzüge zugewiesen"
        '
        'tbAufzugZug
        '
        Me.tbAufzugZug.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAufzugZug.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAufzugZug.Location = New System.Drawing.Point(594, 128)
        Me.tbAufzugZug.Name = "tbAufzugZug"
        Me.tbAufzugZug.ReadOnly = True
        Me.tbAufzugZug.Size = New System.Drawing.Size(69, 20)
        Me.tbAufzugZug.TabIndex = 1
        '
        'tbAufzugZugPro
        '
        Me.tbAufzugZugPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAufzugZugPro.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbAufzugZugPro.Location = New System.Drawing.Point(684, 128)
        Me.tbAufzugZugPro.Name = "tbAufzugZugPro"
        Me.tbAufzugZugPro.ReadOnly = True
        Me.tbAufzugZugPro.Size = New System.Drawing.Size(34, 20)
        Me.tbAufzugZugPro.TabIndex = 1
        Me.tbAufzugZugPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(724, 130)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 13)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "%"
        '
        'ucMZuweisungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Name = "ucMZuweisungen"
        Me.Size = New System.Drawing.Size(923, 153)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents tbRaumGesamt As TextBox
    Friend WithEvents tbRaumBelegt As TextBox
    Friend WithEvents tbKosten As TextBox
    Friend WithEvents tbReinigung As TextBox
    Friend WithEvents tbFlaechenzuw As TextBox
    Friend WithEvents tbRaumBelegtPro As TextBox
    Friend WithEvents tbKostenPro As TextBox
    Friend WithEvents tbReinigungPro As TextBox
    Friend WithEvents tbFlaechenzuwPro As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents tbParkplatzGesamt As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tbParkplatzBelegt As TextBox
    Friend WithEvents tbParkplatzBelegtPro As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents tbTuerGesamt As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents tbZylinder As TextBox
    Friend WithEvents tbZylinderPro As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents tbAufzug As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents tbAufzugZug As TextBox
    Friend WithEvents tbAufzugZugPro As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
End Class
