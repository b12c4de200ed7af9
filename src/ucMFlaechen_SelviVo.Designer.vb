<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMFlaechen_SelviVo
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
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbNetto = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbBeheizt = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbGekuehlt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbFaktor = New System.Windows.Forms.TextBox()
        Me.tbBerechnung = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbBrutto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbNettgeschoss = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbLuftraum = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel3.ColumnCount = 12
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.67!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNetto, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label30, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBeheizt, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbGekuehlt, 7, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFaktor, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBerechnung, 7, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBrutto, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNettgeschoss, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbLuftraum, 7, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(923, 104)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 5)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Nettoraumfläche (NRF)"
        '
        'tbNetto
        '
        Me.tbNetto.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbNetto.Location = New System.Drawing.Point(173, 3)
        Me.tbNetto.Name = "tbNetto"
        Me.tbNetto.ReadOnly = True
        Me.tbNetto.Size = New System.Drawing.Size(69, 20)
        Me.tbNetto.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 80)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Beheizte Fläche"
        '
        'tbBeheizt
        '
        Me.tbBeheizt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBeheizt.Location = New System.Drawing.Point(173, 78)
        Me.tbBeheizt.Name = "tbBeheizt"
        Me.tbBeheizt.ReadOnly = True
        Me.tbBeheizt.Size = New System.Drawing.Size(69, 20)
        Me.tbBeheizt.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(443, 80)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Gekühlte Fläche"
        '
        'tbGekuehlt
        '
        Me.tbGekuehlt.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbGekuehlt.Location = New System.Drawing.Point(593, 78)
        Me.tbGekuehlt.Name = "tbGekuehlt"
        Me.tbGekuehlt.ReadOnly = True
        Me.tbGekuehlt.Size = New System.Drawing.Size(69, 20)
        Me.tbGekuehlt.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(443, 30)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Konstruktionsfläche (KFL)"
        '
        'tbFaktor
        '
        Me.tbFaktor.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbFaktor.Location = New System.Drawing.Point(593, 28)
        Me.tbFaktor.Name = "tbFaktor"
        Me.tbFaktor.ReadOnly = True
        Me.tbFaktor.Size = New System.Drawing.Size(69, 20)
        Me.tbFaktor.TabIndex = 2
        '
        'tbBerechnung
        '
        Me.tbBerechnung.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBerechnung.Location = New System.Drawing.Point(593, 53)
        Me.tbBerechnung.Name = "tbBerechnung"
        Me.tbBerechnung.ReadOnly = True
        Me.tbBerechnung.Size = New System.Drawing.Size(69, 20)
        Me.tbBerechnung.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(443, 57)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Konstruktionsfläche %"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 55)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(135, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Bruttogeschoßfläche (BGF)"
        '
        'tbBrutto
        '
        Me.tbBrutto.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbBrutto.Location = New System.Drawing.Point(173, 53)
        Me.tbBrutto.Name = "tbBrutto"
        Me.tbBrutto.ReadOnly = True
        Me.tbBrutto.Size = New System.Drawing.Size(69, 20)
        Me.tbBrutto.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nettogeschoßfläche (NGF)"
        '
        'tbNettgeschoss
        '
        Me.tbNettgeschoss.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbNettgeschoss.Location = New System.Drawing.Point(173, 28)
        Me.tbNettgeschoss.Name = "tbNettgeschoss"
        Me.tbNettgeschoss.ReadOnly = True
        Me.tbNettgeschoss.Size = New System.Drawing.Size(69, 20)
        Me.tbNettgeschoss.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(443, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Luftraum (LR)"
        '
        'tbLuftraum
        '
        Me.tbLuftraum.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
        Me.tbLuftraum.Location = New System.Drawing.Point(593, 3)
        Me.tbLuftraum.Name = "tbLuftraum"
        Me.tbLuftraum.ReadOnly = True
        Me.tbLuftraum.Size = New System.Drawing.Size(69, 20)
        Me.tbLuftraum.TabIndex = 2
        '
        'ucMFlaechen_SelviVo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucMFlaechen_SelviVo"
        Me.Size = New System.Drawing.Size(923, 104)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents tbNetto As TextBox
    Friend WithEvents tbBrutto As TextBox
    Friend WithEvents tbFaktor As TextBox
    Friend WithEvents tbBeheizt As TextBox
    Friend WithEvents tbGekuehlt As TextBox
    Friend WithEvents tbBerechnung As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tbNettgeschoss As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbLuftraum As TextBox
End Class
