<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMFlaechen2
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
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbBrandschutzplan = New System.Windows.Forms.TextBox()
        Me.tbAussenanlageplan = New System.Windows.Forms.TextBox()
        Me.tbBestandsplan = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbAnsichten = New System.Windows.Forms.TextBox()
        Me.tbSchnitte = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbBrand = New System.Windows.Forms.TextBox()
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
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBrandschutzplan, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAussenanlageplan, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBestandsplan, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label32, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label33, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnsichten, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbSchnitte, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbBrand, 4, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(730, 77)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 5)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(125, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Bestandsplan vorhanden"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 30)
        Me.Label24.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Außenanlagenplan vorhanden"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 55)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Brandschutzpläne vorhanden"
        '
        'tbBrandschutzplan
        '
        Me.tbBrandschutzplan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBrandschutzplan.BackColor = System.Drawing.SystemColors.Window
        Me.tbBrandschutzplan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBrandschutzplan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBrandschutzplan.Location = New System.Drawing.Point(173, 53)
        Me.tbBrandschutzplan.Name = "tbBrandschutzplan"
        Me.tbBrandschutzplan.ReadOnly = True
        Me.tbBrandschutzplan.Size = New System.Drawing.Size(174, 13)
        Me.tbBrandschutzplan.TabIndex = 1
        '
        'tbAussenanlageplan
        '
        Me.tbAussenanlageplan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAussenanlageplan.BackColor = System.Drawing.SystemColors.Window
        Me.tbAussenanlageplan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbAussenanlageplan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAussenanlageplan.Location = New System.Drawing.Point(173, 28)
        Me.tbAussenanlageplan.Name = "tbAussenanlageplan"
        Me.tbAussenanlageplan.ReadOnly = True
        Me.tbAussenanlageplan.Size = New System.Drawing.Size(174, 13)
        Me.tbAussenanlageplan.TabIndex = 1
        '
        'tbBestandsplan
        '
        Me.tbBestandsplan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBestandsplan.BackColor = System.Drawing.SystemColors.Window
        Me.tbBestandsplan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBestandsplan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBestandsplan.Location = New System.Drawing.Point(173, 3)
        Me.tbBestandsplan.Name = "tbBestandsplan"
        Me.tbBestandsplan.ReadOnly = True
        Me.tbBestandsplan.Size = New System.Drawing.Size(174, 13)
        Me.tbBestandsplan.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(379, 5)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Schnitte vorhanden"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(379, 30)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Ansichten vorhanden"
        '
        'tbAnsichten
        '
        Me.tbAnsichten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAnsichten.BackColor = System.Drawing.SystemColors.Window
        Me.tbAnsichten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbAnsichten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnsichten.Location = New System.Drawing.Point(529, 28)
        Me.tbAnsichten.Name = "tbAnsichten"
        Me.tbAnsichten.ReadOnly = True
        Me.tbAnsichten.Size = New System.Drawing.Size(144, 13)
        Me.tbAnsichten.TabIndex = 1
        '
        'tbSchnitte
        '
        Me.tbSchnitte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbSchnitte.BackColor = System.Drawing.SystemColors.Window
        Me.tbSchnitte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSchnitte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSchnitte.Location = New System.Drawing.Point(529, 3)
        Me.tbSchnitte.Name = "tbSchnitte"
        Me.tbSchnitte.ReadOnly = True
        Me.tbSchnitte.Size = New System.Drawing.Size(144, 13)
        Me.tbSchnitte.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(379, 55)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Brandschutz"
        '
        'tbBrand
        '
        Me.tbBrand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBrand.BackColor = System.Drawing.SystemColors.Window
        Me.tbBrand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBrand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBrand.Location = New System.Drawing.Point(529, 53)
        Me.tbBrand.Name = "tbBrand"
        Me.tbBrand.ReadOnly = True
        Me.tbBrand.Size = New System.Drawing.Size(144, 13)
        Me.tbBrand.TabIndex = 1
        '
        'ucMFlaechen2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "ucMFlaechen2"
        Me.Size = New System.Drawing.Size(730, 77)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents tbBrandschutzplan As TextBox
    Friend WithEvents tbAussenanlageplan As TextBox
    Friend WithEvents tbBestandsplan As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents tbAnsichten As TextBox
    Friend WithEvents tbSchnitte As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents tbBrand As TextBox
End Class
