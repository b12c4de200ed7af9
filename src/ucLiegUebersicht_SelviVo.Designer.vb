<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLiegUebersicht_SelviVo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucLiegUebersicht_SelviVo))
        Me.panMain = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.panHTrim_Filter = New System.Windows.Forms.Panel()
        Me.lbUmbau = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.picBosGrossesBild = New System.Windows.Forms.PictureBox()
        Me.lbBilderText = New System.Windows.Forms.Label()
        Me.FLBilder = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdReport = New System.Windows.Forms.Button()
        Me.cmsReport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuLieguebersicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuLGUebersicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuLiegListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBildReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFlaechenReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.BBSReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdAddVorlage = New System.Windows.Forms.Button()
        Me.cmdGrafik = New System.Windows.Forms.Button()
        Me.cmdPlan = New System.Windows.Forms.Button()
        Me.bFolder2 = New System.Windows.Forms.Button()
        Me.bFolder1 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BWLoadAsync = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdgrafik2 = New System.Windows.Forms.Button()
        Me.SplitMain = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.panMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.picBosGrossesBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.cmsReport.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitMain.Panel1.SuspendLayout()
        Me.SplitMain.Panel2.SuspendLayout()
        Me.SplitMain.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'panMain
        '
        Me.panMain.AutoScroll = True
        Me.panMain.BackColor = System.Drawing.Color.White
        Me.panMain.Controls.Add(Me.TableLayoutPanel1)
        Me.panMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMain.Location = New System.Drawing.Point(0, 0)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(1165, 614)
        Me.panMain.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.AutoScrollMargin = New System.Drawing.Size(0, 15)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.606947!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 480.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 94.39305!))
        Me.TableLayoutPanel1.Controls.Add(Me.panHTrim_Filter, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbUmbau, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 0, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1165, 614)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'panHTrim_Filter
        '
        Me.panHTrim_Filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHTrim_Filter.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.AccentColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.panHTrim_Filter, 3)
        Me.panHTrim_Filter.Location = New System.Drawing.Point(3, 403)
        Me.panHTrim_Filter.Name = "panHTrim_Filter"
        Me.panHTrim_Filter.Size = New System.Drawing.Size(1159, 3)
        Me.panHTrim_Filter.TabIndex = 49
        '
        'lbUmbau
        '
        Me.lbUmbau.AutoSize = True
        Me.lbUmbau.Location = New System.Drawing.Point(41, 1408)
        Me.lbUmbau.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbUmbau.Name = "lbUmbau"
        Me.lbUmbau.Size = New System.Drawing.Size(49, 13)
        Me.lbUmbau.TabIndex = 50
        Me.lbUmbau.Text = "lbUmbau"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(41, 413)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RowCount = 1
        Me.Panel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel1.Size = New System.Drawing.Size(1121, 264)
        Me.Panel1.TabIndex = 51
        '
        'Panel2
        '
        Me.Panel2.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(41, 683)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RowCount = 1
        Me.Panel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel2.Size = New System.Drawing.Size(1121, 168)
        Me.Panel2.TabIndex = 52
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(41, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.FLBilder)
        Me.SplitContainer1.Size = New System.Drawing.Size(474, 394)
        Me.SplitContainer1.SplitterDistance = 360
        Me.SplitContainer1.TabIndex = 8
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.picBosGrossesBild, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbBilderText, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(360, 394)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'picBosGrossesBild
        '
        Me.picBosGrossesBild.BackColor = System.Drawing.Color.Transparent
        Me.picBosGrossesBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBosGrossesBild.Location = New System.Drawing.Point(3, 3)
        Me.picBosGrossesBild.Name = "picBosGrossesBild"
        Me.picBosGrossesBild.Size = New System.Drawing.Size(354, 353)
        Me.picBosGrossesBild.TabIndex = 6
        Me.picBosGrossesBild.TabStop = False
        '
        'lbBilderText
        '
        Me.lbBilderText.AutoSize = True
        Me.lbBilderText.Location = New System.Drawing.Point(3, 367)
        Me.lbBilderText.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.lbBilderText.Name = "lbBilderText"
        Me.lbBilderText.Size = New System.Drawing.Size(0, 13)
        Me.lbBilderText.TabIndex = 7
        '
        'FLBilder
        '
        Me.FLBilder.AutoScroll = True
        Me.FLBilder.BackColor = System.Drawing.Color.Transparent
        Me.FLBilder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FLBilder.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLBilder.Location = New System.Drawing.Point(0, 0)
        Me.FLBilder.Name = "FLBilder"
        Me.FLBilder.Size = New System.Drawing.Size(110, 394)
        Me.FLBilder.TabIndex = 5
        Me.FLBilder.WrapContents = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 2)
        Me.Panel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(41, 868)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.RowCount = 1
        Me.Panel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel3.Size = New System.Drawing.Size(1121, 161)
        Me.Panel3.TabIndex = 53
        '
        'Panel4
        '
        Me.Panel4.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel4, 2)
        Me.Panel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(41, 1035)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.RowCount = 1
        Me.Panel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel4.Size = New System.Drawing.Size(1121, 114)
        Me.Panel4.TabIndex = 55
        '
        'Panel5
        '
        Me.Panel5.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(41, 1155)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.RowCount = 1
        Me.Panel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Panel5.Size = New System.Drawing.Size(1121, 114)
        Me.Panel5.TabIndex = 55
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.cmdReport, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox1, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cmdAddVorlage, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.cmdGrafik, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cmdPlan, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.bFolder2, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.bFolder1, 1, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(521, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(641, 394)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'cmdReport
        '
        Me.cmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReport.ContextMenuStrip = Me.cmsReport
        Me.cmdReport.Image = CType(resources.GetObject("cmdReport.Image"), System.Drawing.Image)
        Me.cmdReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdReport.Location = New System.Drawing.Point(528, 368)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(75, 23)
        Me.cmdReport.TabIndex = 4
        Me.cmdReport.Text = "Bericht"
        Me.cmdReport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdReport, "Bericht starten")
        Me.cmdReport.UseVisualStyleBackColor = True
        '
        'cmsReport
        '
        Me.cmsReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuLieguebersicht, Me.cmnuLGUebersicht, Me.cmnuLiegListe, Me.cmnuBildReport, Me.cmnuFlaechenReport, Me.BBSReport})
        Me.cmsReport.Name = "cmsReport"
        Me.cmsReport.Size = New System.Drawing.Size(156, 136)
        '
        'cmnuLieguebersicht
        '
        Me.cmnuLieguebersicht.Image = CType(resources.GetObject("cmnuLieguebersicht.Image"), System.Drawing.Image)
        Me.cmnuLieguebersicht.Name = "cmnuLieguebersicht"
        Me.cmnuLieguebersicht.Size = New System.Drawing.Size(155, 22)
        Me.cmnuLieguebersicht.Text = "LG-Report"
        '
        'cmnuLGUebersicht
        '
        Me.cmnuLGUebersicht.Image = CType(resources.GetObject("cmnuLGUebersicht.Image"), System.Drawing.Image)
        Me.cmnuLGUebersicht.Name = "cmnuLGUebersicht"
        Me.cmnuLGUebersicht.Size = New System.Drawing.Size(155, 22)
        Me.cmnuLGUebersicht.Text = "LG_Übersicht"
        '
        'cmnuLiegListe
        '
        Me.cmnuLiegListe.Image = My.Resources.Resources.Printer
        Me.cmnuLiegListe.Name = "cmnuLiegListe"
        Me.cmnuLiegListe.Size = New System.Drawing.Size(155, 22)
        Me.cmnuLiegListe.Text = "LG-Liste"
        '
        'cmnuBildReport
        '
        Me.cmnuBildReport.Image = CType(resources.GetObject("cmnuBildReport.Image"), System.Drawing.Image)
        Me.cmnuBildReport.Name = "cmnuBildReport"
        Me.cmnuBildReport.Size = New System.Drawing.Size(155, 22)
        Me.cmnuBildReport.Text = "Bild-Report"
        '
        'cmnuFlaechenReport
        '
        Me.cmnuFlaechenReport.Image = CType(resources.GetObject("cmnuFlaechenReport.Image"), System.Drawing.Image)
        Me.cmnuFlaechenReport.Name = "cmnuFlaechenReport"
        Me.cmnuFlaechenReport.Size = New System.Drawing.Size(155, 22)
        Me.cmnuFlaechenReport.Text = "Flächen-Report"
        '
        'BBSReport
        '
        Me.BBSReport.Image = CType(resources.GetObject("BBSReport.Image"), System.Drawing.Image)
        Me.BBSReport.Name = "BBSReport"
        Me.BBSReport.Size = New System.Drawing.Size(155, 22)
        Me.BBSReport.Text = "BBS-Report"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(541, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 63)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(434, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 29)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Liegenschafts-"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(492, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 28)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "übersicht"
        '
        'cmdAddVorlage
        '
        Me.cmdAddVorlage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddVorlage.Image = CType(resources.GetObject("cmdAddVorlage.Image"), System.Drawing.Image)
        Me.cmdAddVorlage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddVorlage.Location = New System.Drawing.Point(428, 368)
        Me.cmdAddVorlage.Name = "cmdAddVorlage"
        Me.cmdAddVorlage.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddVorlage.TabIndex = 6
        Me.cmdAddVorlage.Text = "Ansicht"
        Me.cmdAddVorlage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAddVorlage, "Ansicht hinzufügen")
        Me.cmdAddVorlage.UseVisualStyleBackColor = True
        '
        'cmdGrafik
        '
        Me.cmdGrafik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGrafik.Image = CType(resources.GetObject("cmdGrafik.Image"), System.Drawing.Image)
        Me.cmdGrafik.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGrafik.Location = New System.Drawing.Point(428, 333)
        Me.cmdGrafik.Name = "cmdGrafik"
        Me.cmdGrafik.Size = New System.Drawing.Size(75, 23)
        Me.cmdGrafik.TabIndex = 5
        Me.cmdGrafik.Text = "Grafik"
        Me.cmdGrafik.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdGrafik, "zur Grafik wechseln")
        Me.cmdGrafik.UseVisualStyleBackColor = True
        '
        'cmdPlan
        '
        Me.cmdPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlan.Image = CType(resources.GetObject("cmdPlan.Image"), System.Drawing.Image)
        Me.cmdPlan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPlan.Location = New System.Drawing.Point(528, 333)
        Me.cmdPlan.Name = "cmdPlan"
        Me.cmdPlan.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlan.TabIndex = 13
        Me.cmdPlan.Text = "Plan "
        Me.cmdPlan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPlan.UseVisualStyleBackColor = True
        '
        'bFolder2
        '
        Me.bFolder2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bFolder2.Image = CType(resources.GetObject("bFolder2.Image"), System.Drawing.Image)
        Me.bFolder2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bFolder2.Location = New System.Drawing.Point(517, 298)
        Me.bFolder2.Name = "bFolder2"
        Me.bFolder2.Size = New System.Drawing.Size(86, 23)
        Me.bFolder2.TabIndex = 11
        Me.bFolder2.Text = "Bilderarchiv"
        Me.bFolder2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bFolder2.UseVisualStyleBackColor = True
        Me.bFolder2.Visible = False
        '
        'bFolder1
        '
        Me.bFolder1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bFolder1.Image = CType(resources.GetObject("bFolder1.Image"), System.Drawing.Image)
        Me.bFolder1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bFolder1.Location = New System.Drawing.Point(417, 298)
        Me.bFolder1.Name = "bFolder1"
        Me.bFolder1.Size = New System.Drawing.Size(86, 23)
        Me.bFolder1.TabIndex = 12
        Me.bFolder1.Text = "Planarchiv"
        Me.bFolder1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bFolder1.UseVisualStyleBackColor = True
        Me.bFolder1.Visible = False
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(41, 1275)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1121, 114)
        Me.Panel6.TabIndex = 56
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 3)
        Me.Panel7.Location = New System.Drawing.Point(3, 857)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1159, 2)
        Me.Panel7.TabIndex = 49
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 3)
        Me.Panel8.Location = New System.Drawing.Point(3, 1395)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1159, 2)
        Me.Panel8.TabIndex = 49
        '
        'BWLoadAsync
        '
        Me.BWLoadAsync.WorkerReportsProgress = True
        Me.BWLoadAsync.WorkerSupportsCancellation = True
        '
        'cmdgrafik2
        '
        Me.cmdgrafik2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdgrafik2.Image = CType(resources.GetObject("cmdgrafik2.Image"), System.Drawing.Image)
        Me.cmdgrafik2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdgrafik2.Location = New System.Drawing.Point(1087, 10)
        Me.cmdgrafik2.Name = "cmdgrafik2"
        Me.cmdgrafik2.Size = New System.Drawing.Size(75, 22)
        Me.cmdgrafik2.TabIndex = 6
        Me.cmdgrafik2.Text = "Grafik"
        Me.cmdgrafik2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdgrafik2, "zur Grafik wechseln")
        Me.cmdgrafik2.UseVisualStyleBackColor = True
        '
        'SplitMain
        '
        Me.SplitMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitMain.Location = New System.Drawing.Point(0, 0)
        Me.SplitMain.Name = "SplitMain"
        Me.SplitMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitMain.Panel1
        '
        Me.SplitMain.Panel1.Controls.Add(Me.panMain)
        '
        'SplitMain.Panel2
        '
        Me.SplitMain.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.SplitMain.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.SplitMain.Size = New System.Drawing.Size(1165, 759)
        Me.SplitMain.SplitterDistance = 614
        Me.SplitMain.TabIndex = 8
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cmdgrafik2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel9, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1165, 141)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel9
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.Panel9, 2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 38)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1159, 100)
        Me.Panel9.TabIndex = 7
        '
        'ucLiegUebersicht_SelviVo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.SplitMain)
        Me.Name = "ucLiegUebersicht_SelviVo"
        Me.Size = New System.Drawing.Size(1165, 759)
        Me.panMain.ResumeLayout(False)
        Me.panMain.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.picBosGrossesBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.cmsReport.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitMain.Panel1.ResumeLayout(False)
        Me.SplitMain.Panel2.ResumeLayout(False)
        CType(Me.SplitMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitMain.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panMain As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FLBilder As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents panHTrim_Filter As System.Windows.Forms.Panel
    Friend WithEvents lbUmbau As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BWLoadAsync As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdReport As System.Windows.Forms.Button
    Friend WithEvents picBosGrossesBild As System.Windows.Forms.PictureBox
    Friend WithEvents cmdGrafik As System.Windows.Forms.Button
    Friend WithEvents cmdAddVorlage As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbBilderText As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents SplitMain As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdgrafik2 As System.Windows.Forms.Button
    Friend WithEvents bFolder1 As System.Windows.Forms.Button
    Friend WithEvents bFolder2 As System.Windows.Forms.Button
    Friend WithEvents cmdPlan As System.Windows.Forms.Button
    Friend WithEvents cmsReport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuLieguebersicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBildReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLGUebersicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFlaechenReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BBSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLiegListe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As Panel
End Class
