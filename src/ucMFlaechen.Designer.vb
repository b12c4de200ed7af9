<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMFlaechen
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
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbNetto = New System.Windows.Forms.TextBox()
        Me.tbBrutto = New System.Windows.Forms.TextBox()
        Me.tbFaktor = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbGekuehlt = New System.Windows.Forms.TextBox()
        Me.tbBeheizt = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbNettoflaecheOhneNOF = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNetto, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBrutto, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFaktor, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbGekuehlt, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBeheizt, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label30, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbNettoflaecheOhneNOF, 4, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(730, 79)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 30)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Bruttofläche (BGF)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 55)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(99, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Faktor Brutto/Netto"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 5)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Nettofläche (NFL)"
        '
        'tbNetto
        '
        Me.tbNetto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNetto.BackColor = System.Drawing.SystemColors.Window
        Me.tbNetto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbNetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNetto.Location = New System.Drawing.Point(173, 3)
        Me.tbNetto.Name = "tbNetto"
        Me.tbNetto.ReadOnly = True
        Me.tbNetto.Size = New System.Drawing.Size(174, 13)
        Me.tbNetto.TabIndex = 1
        '
        'tbBrutto
        '
        Me.tbBrutto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBrutto.BackColor = System.Drawing.SystemColors.Window
        Me.tbBrutto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBrutto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBrutto.Location = New System.Drawing.Point(173, 28)
        Me.tbBrutto.Name = "tbBrutto"
        Me.tbBrutto.ReadOnly = True
        Me.tbBrutto.Size = New System.Drawing.Size(174, 13)
        Me.tbBrutto.TabIndex = 1
        '
        'tbFaktor
        '
        Me.tbFaktor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFaktor.BackColor = System.Drawing.SystemColors.Window
        Me.tbFaktor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFaktor.Location = New System.Drawing.Point(173, 53)
        Me.tbFaktor.Name = "tbFaktor"
        Me.tbFaktor.ReadOnly = True
        Me.tbFaktor.Size = New System.Drawing.Size(174, 13)
        Me.tbFaktor.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(379, 55)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Gekühlte Fläche"
        '
        'tbGekuehlt
        '
        Me.tbGekuehlt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbGekuehlt.BackColor = System.Drawing.SystemColors.Window
        Me.tbGekuehlt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbGekuehlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGekuehlt.Location = New System.Drawing.Point(529, 53)
        Me.tbGekuehlt.Name = "tbGekuehlt"
        Me.tbGekuehlt.ReadOnly = True
        Me.tbGekuehlt.Size = New System.Drawing.Size(144, 13)
        Me.tbGekuehlt.TabIndex = 1
        '
        'tbBeheizt
        '
        Me.tbBeheizt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBeheizt.BackColor = System.Drawing.SystemColors.Window
        Me.tbBeheizt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBeheizt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBeheizt.Location = New System.Drawing.Point(529, 28)
        Me.tbBeheizt.Name = "tbBeheizt"
        Me.tbBeheizt.ReadOnly = True
        Me.tbBeheizt.Size = New System.Drawing.Size(144, 13)
        Me.tbBeheizt.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(379, 30)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Beheizte Fläche"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(379, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nettofläche (ohne FON)"
        '
        'tbNettoflaecheOhneNOF
        '
        Me.tbNettoflaecheOhneNOF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNettoflaecheOhneNOF.BackColor = System.Drawing.SystemColors.Window
        Me.tbNettoflaecheOhneNOF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbNettoflaecheOhneNOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNettoflaecheOhneNOF.Location = New System.Drawing.Point(529, 3)
        Me.tbNettoflaecheOhneNOF.Name = "tbNettoflaecheOhneNOF"
        Me.tbNettoflaecheOhneNOF.ReadOnly = True
        Me.tbNettoflaecheOhneNOF.Size = New System.Drawing.Size(144, 13)
        Me.tbNettoflaecheOhneNOF.TabIndex = 1
        '
        'ucMFlaechen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucMFlaechen"
        Me.Size = New System.Drawing.Size(730, 79)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents tbNetto As TextBox
    Friend WithEvents tbBrutto As TextBox
    Friend WithEvents tbFaktor As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents tbGekuehlt As TextBox
    Friend WithEvents tbBeheizt As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tbNettoflaecheOhneNOF As TextBox
End Class
