Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("asdfsdf")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"asfasdasdasd", "pathhhh"}, 0)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("sadfsdfsd")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("sdfsdfsdf")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("sdfsdfsdf")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("sdfsdfsdf")
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node0")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node1")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node2")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node3")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node4")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node0")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node1")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node2")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node3")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node4")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.elogin = New System.Windows.Forms.Button()
        Me.epass = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.eurls = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.menustrip = New System.Windows.Forms.ToolStrip()
        Me.exportb = New System.Windows.Forms.ToolStripButton()
        Me.importb = New System.Windows.Forms.ToolStripButton()
        Me.dglabel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.exportpan = New System.Windows.Forms.Panel()
        Me.emainp = New System.Windows.Forms.Panel()
        Me.eexportpanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.eodoexport = New System.Windows.Forms.ToolStripButton()
        Me.renamefolders = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ebrowseloc = New System.Windows.Forms.Button()
        Me.esaveloc = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.eodelfiles = New System.Windows.Forms.CheckBox()
        Me.eoversions = New System.Windows.Forms.CheckBox()
        Me.eofilescc = New System.Windows.Forms.CheckBox()
        Me.eofilescp = New System.Windows.Forms.CheckBox()
        Me.eofiles = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.eodelfolders = New System.Windows.Forms.CheckBox()
        Me.eofolders = New System.Windows.Forms.CheckBox()
        Me.eofolderscp = New System.Windows.Forms.CheckBox()
        Me.exselectionpan = New System.Windows.Forms.GroupBox()
        Me.eselectres = New System.Windows.Forms.RadioButton()
        Me.efolders = New System.Windows.Forms.RadioButton()
        Me.eallres = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tfoptionspanel = New System.Windows.Forms.Panel()
        Me.tfcheck = New System.Windows.Forms.CheckBox()
        Me.tfbrowsef = New System.Windows.Forms.Button()
        Me.tffilepath = New System.Windows.Forms.TextBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tfexportbut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.exportusers = New System.Windows.Forms.ToolStripButton()
        Me.esearchpanel = New System.Windows.Forms.Panel()
        Me.esearchcrit1 = New System.Windows.Forms.Panel()
        Me.respanel = New System.Windows.Forms.Panel()
        Me.reslist = New System.Windows.Forms.ListView()
        Me.col1 = New System.Windows.Forms.ColumnHeader()
        Me.col2 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.reslabel = New System.Windows.Forms.ToolStripLabel()
        Me.resloadnext = New System.Windows.Forms.ToolStripButton()
        Me.sscritpanel = New System.Windows.Forms.Panel()
        Me.sdateto = New System.Windows.Forms.DateTimePicker()
        Me.sdatel = New System.Windows.Forms.Label()
        Me.sdatecrit = New System.Windows.Forms.ComboBox()
        Me.sfordocs = New System.Windows.Forms.ComboBox()
        Me.sfdname = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.fields = New System.Windows.Forms.FlowLayoutPanel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.cpselec = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sdatefrom = New System.Windows.Forms.DateTimePicker()
        Me.snamel = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.dosearch = New System.Windows.Forms.ToolStripButton()
        Me.shidess = New System.Windows.Forms.ToolStripButton()
        Me.sstriptop = New System.Windows.Forms.ToolStrip()
        Me.esearch = New System.Windows.Forms.ToolStripLabel()
        Me.sshowcrit = New System.Windows.Forms.ToolStripButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.emaintree = New System.Windows.Forms.TreeView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.exrefreshbut = New System.Windows.Forms.ToolStripButton()
        Me.importpan = New System.Windows.Forms.Panel()
        Me.imainp = New System.Windows.Forms.Panel()
        Me.iiimportprogress = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.iiplogerror = New System.Windows.Forms.ListBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.iiplogdes = New System.Windows.Forms.ListBox()
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip()
        Me.iiprogif = New System.Windows.Forms.ToolStripLabel()
        Me.iiproclose = New System.Windows.Forms.ToolStripButton()
        Me.iiprocomplete = New System.Windows.Forms.ToolStripLabel()
        Me.iimportoptions = New System.Windows.Forms.Panel()
        Me.iiimportpathop = New System.Windows.Forms.GroupBox()
        Me.iiselectedpath = New System.Windows.Forms.RadioButton()
        Me.iioriginalpath = New System.Windows.Forms.RadioButton()
        Me.iicreatecustom = New System.Windows.Forms.CheckBox()
        Me.iifoldoptions = New System.Windows.Forms.GroupBox()
        Me.iiversions = New System.Windows.Forms.CheckBox()
        Me.iifilesdesc = New System.Windows.Forms.CheckBox()
        Me.iifilescc = New System.Windows.Forms.CheckBox()
        Me.iifoldersdesc = New System.Windows.Forms.CheckBox()
        Me.iifilescp = New System.Windows.Forms.CheckBox()
        Me.iifolderscp = New System.Windows.Forms.CheckBox()
        Me.iifiles = New System.Windows.Forms.CheckBox()
        Me.iifolders = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.iiimportdo = New System.Windows.Forms.ToolStripButton()
        Me.importuser1 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.iiloadfile = New System.Windows.Forms.Button()
        Me.iiinfoexportdata = New System.Windows.Forms.TextBox()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.iinavpanel = New System.Windows.Forms.Panel()
        Me.iirnav = New System.Windows.Forms.TreeView()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.refreshbut = New System.Windows.Forms.ToolStripButton()
        Me.iiconpanel = New System.Windows.Forms.Panel()
        Me.ilogin = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ipass = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.iurls = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.loginwork = New System.ComponentModel.BackgroundWorker()
        Me.foldanddocs = New System.ComponentModel.BackgroundWorker()
        Me.searchwork = New System.ComponentModel.BackgroundWorker()
        Me.loadcpp = New System.ComponentModel.BackgroundWorker()
        Me.esaveselec = New System.Windows.Forms.FolderBrowserDialog()
        Me.exportwork = New System.ComponentModel.BackgroundWorker()
        Me.exportprogressp = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.plogerror = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.plogdes = New System.Windows.Forms.ListBox()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.pexwhat = New System.Windows.Forms.ToolStripLabel()
        Me.pcloseb = New System.Windows.Forms.ToolStripButton()
        Me.pexdone = New System.Windows.Forms.ToolStripLabel()
        Me.preload = New System.Windows.Forms.PictureBox()
        Me.iifoldanddocs = New System.ComponentModel.BackgroundWorker()
        Me.iiopenfiles = New System.Windows.Forms.OpenFileDialog()
        Me.iiimportwork = New System.ComponentModel.BackgroundWorker()
        Me.tfopenfile1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menustrip.SuspendLayout()
        Me.exportpan.SuspendLayout()
        Me.emainp.SuspendLayout()
        Me.eexportpanel.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.exselectionpan.SuspendLayout()
        Me.tfoptionspanel.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.esearchpanel.SuspendLayout()
        Me.esearchcrit1.SuspendLayout()
        Me.respanel.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.sscritpanel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.sstriptop.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.importpan.SuspendLayout()
        Me.imainp.SuspendLayout()
        Me.iiimportprogress.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.ToolStrip11.SuspendLayout()
        Me.iimportoptions.SuspendLayout()
        Me.iiimportpathop.SuspendLayout()
        Me.iifoldoptions.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.iinavpanel.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.iiconpanel.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exportprogressp.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        CType(Me.preload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.elogin)
        Me.Panel1.Controls.Add(Me.epass)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.eurls)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1137, 42)
        Me.Panel1.TabIndex = 100
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(902, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(167, 32)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Delete duplicates"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(43, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Export"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(5, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 7
        Me.PictureBox5.TabStop = False
        '
        'elogin
        '
        Me.elogin.Image = CType(resources.GetObject("elogin.Image"), System.Drawing.Image)
        Me.elogin.Location = New System.Drawing.Point(779, 4)
        Me.elogin.Name = "elogin"
        Me.elogin.Size = New System.Drawing.Size(75, 32)
        Me.elogin.TabIndex = 7
        Me.elogin.Text = "Login"
        Me.elogin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.elogin.UseVisualStyleBackColor = True
        '
        'epass
        '
        Me.epass.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.epass.Location = New System.Drawing.Point(660, 10)
        Me.epass.Name = "epass"
        Me.epass.Size = New System.Drawing.Size(113, 21)
        Me.epass.TabIndex = 6
        Me.epass.UseSystemPasswordChar = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(555, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(126, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'eurls
        '
        Me.eurls.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eurls.FormattingEnabled = True
        Me.eurls.Location = New System.Drawing.Point(190, 10)
        Me.eurls.Name = "eurls"
        Me.eurls.Size = New System.Drawing.Size(350, 21)
        Me.eurls.Sorted = True
        Me.eurls.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(155, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "URL:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(587, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Sysadmin:"
        '
        'menustrip
        '
        Me.menustrip.BackColor = System.Drawing.Color.White
        Me.menustrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.menustrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menustrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exportb, Me.importb, Me.dglabel, Me.ToolStripSeparator1})
        Me.menustrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.menustrip.Location = New System.Drawing.Point(0, 0)
        Me.menustrip.Name = "menustrip"
        Me.menustrip.Padding = New System.Windows.Forms.Padding(3)
        Me.menustrip.Size = New System.Drawing.Size(37, 661)
        Me.menustrip.TabIndex = 1
        Me.menustrip.Text = "ToolStrip1"
        '
        'exportb
        '
        Me.exportb.BackColor = System.Drawing.Color.White
        Me.exportb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.exportb.Enabled = False
        Me.exportb.Image = CType(resources.GetObject("exportb.Image"), System.Drawing.Image)
        Me.exportb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exportb.Name = "exportb"
        Me.exportb.Padding = New System.Windows.Forms.Padding(5)
        Me.exportb.Size = New System.Drawing.Size(23, 30)
        Me.exportb.Text = "Export"
        '
        'importb
        '
        Me.importb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.importb.Image = CType(resources.GetObject("importb.Image"), System.Drawing.Image)
        Me.importb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.importb.Margin = New System.Windows.Forms.Padding(0, 10, 0, 2)
        Me.importb.Name = "importb"
        Me.importb.Padding = New System.Windows.Forms.Padding(5)
        Me.importb.Size = New System.Drawing.Size(23, 30)
        Me.importb.Text = "Import"
        '
        'dglabel
        '
        Me.dglabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.dglabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.dglabel.Image = CType(resources.GetObject("dglabel.Image"), System.Drawing.Image)
        Me.dglabel.Name = "dglabel"
        Me.dglabel.Padding = New System.Windows.Forms.Padding(5)
        Me.dglabel.Size = New System.Drawing.Size(23, 30)
        Me.dglabel.Text = "SyriVan"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(23, 6)
        '
        'exportpan
        '
        Me.exportpan.BackColor = System.Drawing.Color.White
        Me.exportpan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.exportpan.Controls.Add(Me.emainp)
        Me.exportpan.Controls.Add(Me.Panel1)
        Me.exportpan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.exportpan.Location = New System.Drawing.Point(37, 0)
        Me.exportpan.Name = "exportpan"
        Me.exportpan.Padding = New System.Windows.Forms.Padding(3)
        Me.exportpan.Size = New System.Drawing.Size(1147, 661)
        Me.exportpan.TabIndex = 2
        '
        'emainp
        '
        Me.emainp.BackColor = System.Drawing.Color.White
        Me.emainp.Controls.Add(Me.eexportpanel)
        Me.emainp.Controls.Add(Me.esearchpanel)
        Me.emainp.Controls.Add(Me.Panel3)
        Me.emainp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.emainp.Location = New System.Drawing.Point(3, 45)
        Me.emainp.Name = "emainp"
        Me.emainp.Size = New System.Drawing.Size(1137, 609)
        Me.emainp.TabIndex = 7
        '
        'eexportpanel
        '
        Me.eexportpanel.BackColor = System.Drawing.Color.White
        Me.eexportpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eexportpanel.Controls.Add(Me.Label8)
        Me.eexportpanel.Controls.Add(Me.ToolStrip2)
        Me.eexportpanel.Controls.Add(Me.GroupBox3)
        Me.eexportpanel.Controls.Add(Me.GroupBox4)
        Me.eexportpanel.Controls.Add(Me.GroupBox2)
        Me.eexportpanel.Controls.Add(Me.exselectionpan)
        Me.eexportpanel.Controls.Add(Me.Panel2)
        Me.eexportpanel.Controls.Add(Me.tfoptionspanel)
        Me.eexportpanel.Controls.Add(Me.ToolStrip4)
        Me.eexportpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eexportpanel.Location = New System.Drawing.Point(729, 0)
        Me.eexportpanel.Name = "eexportpanel"
        Me.eexportpanel.Padding = New System.Windows.Forms.Padding(3)
        Me.eexportpanel.Size = New System.Drawing.Size(408, 609)
        Me.eexportpanel.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label8.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(3, 531)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 28)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "If exporting more than 100MB, install/run infoExport on the server were infoRoute" &
    "r is installed to improve performance."
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eodoexport, Me.renamefolders})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 559)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(400, 45)
        Me.ToolStrip2.TabIndex = 13
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'eodoexport
        '
        Me.eodoexport.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.eodoexport.Image = CType(resources.GetObject("eodoexport.Image"), System.Drawing.Image)
        Me.eodoexport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.eodoexport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.eodoexport.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.eodoexport.Name = "eodoexport"
        Me.eodoexport.Size = New System.Drawing.Size(80, 36)
        Me.eodoexport.Text = "Export"
        '
        'renamefolders
        '
        Me.renamefolders.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.renamefolders.Image = CType(resources.GetObject("renamefolders.Image"), System.Drawing.Image)
        Me.renamefolders.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.renamefolders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.renamefolders.Name = "renamefolders"
        Me.renamefolders.Size = New System.Drawing.Size(136, 36)
        Me.renamefolders.Text = "Correct folder names"
        Me.renamefolders.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.AutoSize = True
        Me.GroupBox3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox3.Controls.Add(Me.ebrowseloc)
        Me.GroupBox3.Controls.Add(Me.esaveloc)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 471)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(400, 59)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Save to:"
        '
        'ebrowseloc
        '
        Me.ebrowseloc.Location = New System.Drawing.Point(324, 20)
        Me.ebrowseloc.Name = "ebrowseloc"
        Me.ebrowseloc.Size = New System.Drawing.Size(75, 23)
        Me.ebrowseloc.TabIndex = 4
        Me.ebrowseloc.Text = "Browse..."
        Me.ebrowseloc.UseVisualStyleBackColor = True
        '
        'esaveloc
        '
        Me.esaveloc.Location = New System.Drawing.Point(12, 22)
        Me.esaveloc.Name = "esaveloc"
        Me.esaveloc.Size = New System.Drawing.Size(306, 20)
        Me.esaveloc.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.AutoSize = True
        Me.GroupBox4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox4.Controls.Add(Me.eodelfiles)
        Me.GroupBox4.Controls.Add(Me.eoversions)
        Me.GroupBox4.Controls.Add(Me.eofilescc)
        Me.GroupBox4.Controls.Add(Me.eofilescp)
        Me.GroupBox4.Controls.Add(Me.eofiles)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 328)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Size = New System.Drawing.Size(400, 143)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "File Options:"
        '
        'eodelfiles
        '
        Me.eodelfiles.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eodelfiles.Image = CType(resources.GetObject("eodelfiles.Image"), System.Drawing.Image)
        Me.eodelfiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eodelfiles.Location = New System.Drawing.Point(31, 100)
        Me.eodelfiles.Name = "eodelfiles"
        Me.eodelfiles.Size = New System.Drawing.Size(199, 27)
        Me.eodelfiles.TabIndex = 14
        Me.eodelfiles.Text = "Delete file(s) after export"
        Me.eodelfiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eodelfiles.UseVisualStyleBackColor = True
        '
        'eoversions
        '
        Me.eoversions.Image = CType(resources.GetObject("eoversions.Image"), System.Drawing.Image)
        Me.eoversions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eoversions.Location = New System.Drawing.Point(31, 78)
        Me.eoversions.Name = "eoversions"
        Me.eoversions.Size = New System.Drawing.Size(143, 27)
        Me.eoversions.TabIndex = 15
        Me.eoversions.Text = "Versions"
        Me.eoversions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.eoversions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eoversions.UseVisualStyleBackColor = True
        '
        'eofilescc
        '
        Me.eofilescc.Checked = True
        Me.eofilescc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.eofilescc.Image = CType(resources.GetObject("eofilescc.Image"), System.Drawing.Image)
        Me.eofilescc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eofilescc.Location = New System.Drawing.Point(31, 57)
        Me.eofilescc.Name = "eofilescc"
        Me.eofilescc.Size = New System.Drawing.Size(248, 27)
        Me.eofilescc.TabIndex = 5
        Me.eofilescc.Text = "Comments"
        Me.eofilescc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eofilescc.UseVisualStyleBackColor = True
        '
        'eofilescp
        '
        Me.eofilescp.Checked = True
        Me.eofilescp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.eofilescp.Image = CType(resources.GetObject("eofilescp.Image"), System.Drawing.Image)
        Me.eofilescp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eofilescp.Location = New System.Drawing.Point(31, 37)
        Me.eofilescp.Name = "eofilescp"
        Me.eofilescp.Size = New System.Drawing.Size(248, 27)
        Me.eofilescp.TabIndex = 4
        Me.eofilescp.Text = "Custom Properties"
        Me.eofilescp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eofilescp.UseVisualStyleBackColor = True
        '
        'eofiles
        '
        Me.eofiles.Checked = True
        Me.eofiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.eofiles.Image = CType(resources.GetObject("eofiles.Image"), System.Drawing.Image)
        Me.eofiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eofiles.Location = New System.Drawing.Point(12, 15)
        Me.eofiles.Name = "eofiles"
        Me.eofiles.Size = New System.Drawing.Size(248, 27)
        Me.eofiles.TabIndex = 6
        Me.eofiles.Text = "Export File(s) and:"
        Me.eofiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eofiles.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.Controls.Add(Me.eodelfolders)
        Me.GroupBox2.Controls.Add(Me.eofolders)
        Me.GroupBox2.Controls.Add(Me.eofolderscp)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 230)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Size = New System.Drawing.Size(400, 98)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Folder Options:"
        '
        'eodelfolders
        '
        Me.eodelfolders.Image = CType(resources.GetObject("eodelfolders.Image"), System.Drawing.Image)
        Me.eodelfolders.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eodelfolders.Location = New System.Drawing.Point(30, 57)
        Me.eodelfolders.Name = "eodelfolders"
        Me.eodelfolders.Size = New System.Drawing.Size(249, 25)
        Me.eodelfolders.TabIndex = 8
        Me.eodelfolders.Text = "Delete Folder(s) After Export"
        Me.eodelfolders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eodelfolders.UseVisualStyleBackColor = True
        '
        'eofolders
        '
        Me.eofolders.Checked = True
        Me.eofolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.eofolders.Image = CType(resources.GetObject("eofolders.Image"), System.Drawing.Image)
        Me.eofolders.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eofolders.Location = New System.Drawing.Point(12, 14)
        Me.eofolders.Name = "eofolders"
        Me.eofolders.Size = New System.Drawing.Size(182, 25)
        Me.eofolders.TabIndex = 7
        Me.eofolders.Text = "Export Folder(s) and:"
        Me.eofolders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eofolders.UseVisualStyleBackColor = True
        '
        'eofolderscp
        '
        Me.eofolderscp.Checked = True
        Me.eofolderscp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.eofolderscp.Image = CType(resources.GetObject("eofolderscp.Image"), System.Drawing.Image)
        Me.eofolderscp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eofolderscp.Location = New System.Drawing.Point(30, 35)
        Me.eofolderscp.Name = "eofolderscp"
        Me.eofolderscp.Size = New System.Drawing.Size(187, 25)
        Me.eofolderscp.TabIndex = 3
        Me.eofolderscp.Text = "Folder Custom Properties"
        Me.eofolderscp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eofolderscp.UseVisualStyleBackColor = True
        '
        'exselectionpan
        '
        Me.exselectionpan.AutoSize = True
        Me.exselectionpan.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.exselectionpan.Controls.Add(Me.eselectres)
        Me.exselectionpan.Controls.Add(Me.efolders)
        Me.exselectionpan.Controls.Add(Me.eallres)
        Me.exselectionpan.Dock = System.Windows.Forms.DockStyle.Top
        Me.exselectionpan.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exselectionpan.Location = New System.Drawing.Point(3, 119)
        Me.exselectionpan.Name = "exselectionpan"
        Me.exselectionpan.Padding = New System.Windows.Forms.Padding(0)
        Me.exselectionpan.Size = New System.Drawing.Size(400, 111)
        Me.exselectionpan.TabIndex = 4
        Me.exselectionpan.TabStop = False
        Me.exselectionpan.Text = "Export Selection:"
        '
        'eselectres
        '
        Me.eselectres.Image = CType(resources.GetObject("eselectres.Image"), System.Drawing.Image)
        Me.eselectres.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eselectres.Location = New System.Drawing.Point(12, 70)
        Me.eselectres.Name = "eselectres"
        Me.eselectres.Size = New System.Drawing.Size(199, 25)
        Me.eselectres.TabIndex = 2
        Me.eselectres.TabStop = True
        Me.eselectres.Text = "Export Selected Results"
        Me.eselectres.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eselectres.UseVisualStyleBackColor = True
        '
        'efolders
        '
        Me.efolders.Image = My.Resources.Resources.folder
        Me.efolders.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.efolders.Location = New System.Drawing.Point(12, 18)
        Me.efolders.Name = "efolders"
        Me.efolders.Size = New System.Drawing.Size(393, 25)
        Me.efolders.TabIndex = 0
        Me.efolders.TabStop = True
        Me.efolders.Text = "Export Selectr Contents Export Selected Folder Contents"
        Me.efolders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.efolders.UseVisualStyleBackColor = True
        '
        'eallres
        '
        Me.eallres.Image = CType(resources.GetObject("eallres.Image"), System.Drawing.Image)
        Me.eallres.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.eallres.Location = New System.Drawing.Point(12, 44)
        Me.eallres.Name = "eallres"
        Me.eallres.Size = New System.Drawing.Size(207, 25)
        Me.eallres.TabIndex = 1
        Me.eallres.TabStop = True
        Me.eallres.Text = "Export All Search Result(s)"
        Me.eallres.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.eallres.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 114)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 5)
        Me.Panel2.TabIndex = 16
        '
        'tfoptionspanel
        '
        Me.tfoptionspanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tfoptionspanel.Controls.Add(Me.tfcheck)
        Me.tfoptionspanel.Controls.Add(Me.tfbrowsef)
        Me.tfoptionspanel.Controls.Add(Me.tffilepath)
        Me.tfoptionspanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.tfoptionspanel.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.tfoptionspanel.Location = New System.Drawing.Point(3, 42)
        Me.tfoptionspanel.Name = "tfoptionspanel"
        Me.tfoptionspanel.Padding = New System.Windows.Forms.Padding(5)
        Me.tfoptionspanel.Size = New System.Drawing.Size(400, 72)
        Me.tfoptionspanel.TabIndex = 15
        Me.tfoptionspanel.Visible = False
        '
        'tfcheck
        '
        Me.tfcheck.Dock = System.Windows.Forms.DockStyle.Top
        Me.tfcheck.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tfcheck.Image = CType(resources.GetObject("tfcheck.Image"), System.Drawing.Image)
        Me.tfcheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tfcheck.Location = New System.Drawing.Point(5, 5)
        Me.tfcheck.Name = "tfcheck"
        Me.tfcheck.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.tfcheck.Size = New System.Drawing.Size(388, 27)
        Me.tfcheck.TabIndex = 15
        Me.tfcheck.Text = "Use text file with file IDs (1 per line)"
        Me.tfcheck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.tfcheck.UseVisualStyleBackColor = True
        '
        'tfbrowsef
        '
        Me.tfbrowsef.Location = New System.Drawing.Point(317, 33)
        Me.tfbrowsef.Name = "tfbrowsef"
        Me.tfbrowsef.Size = New System.Drawing.Size(75, 23)
        Me.tfbrowsef.TabIndex = 4
        Me.tfbrowsef.Text = "Browse..."
        Me.tfbrowsef.UseVisualStyleBackColor = True
        '
        'tffilepath
        '
        Me.tffilepath.Location = New System.Drawing.Point(15, 35)
        Me.tffilepath.Name = "tffilepath"
        Me.tffilepath.Size = New System.Drawing.Size(297, 20)
        Me.tffilepath.TabIndex = 3
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripSeparator2, Me.tfexportbut, Me.ToolStripSeparator3, Me.exportusers})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip4.Size = New System.Drawing.Size(400, 39)
        Me.ToolStrip4.TabIndex = 2
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(123, 32)
        Me.ToolStripButton2.Text = "Export options:"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'tfexportbut
        '
        Me.tfexportbut.Image = CType(resources.GetObject("tfexportbut.Image"), System.Drawing.Image)
        Me.tfexportbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tfexportbut.Name = "tfexportbut"
        Me.tfexportbut.Size = New System.Drawing.Size(67, 32)
        Me.tfexportbut.Text = "Text file"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 35)
        '
        'exportusers
        '
        Me.exportusers.Image = CType(resources.GetObject("exportusers.Image"), System.Drawing.Image)
        Me.exportusers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exportusers.Name = "exportusers"
        Me.exportusers.Size = New System.Drawing.Size(91, 32)
        Me.exportusers.Text = "Export users"
        '
        'esearchpanel
        '
        Me.esearchpanel.BackColor = System.Drawing.Color.White
        Me.esearchpanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.esearchpanel.Controls.Add(Me.esearchcrit1)
        Me.esearchpanel.Controls.Add(Me.sstriptop)
        Me.esearchpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.esearchpanel.Location = New System.Drawing.Point(324, 0)
        Me.esearchpanel.Name = "esearchpanel"
        Me.esearchpanel.Padding = New System.Windows.Forms.Padding(3)
        Me.esearchpanel.Size = New System.Drawing.Size(405, 609)
        Me.esearchpanel.TabIndex = 1
        '
        'esearchcrit1
        '
        Me.esearchcrit1.AutoScroll = True
        Me.esearchcrit1.Controls.Add(Me.respanel)
        Me.esearchcrit1.Controls.Add(Me.sscritpanel)
        Me.esearchcrit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.esearchcrit1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.esearchcrit1.Location = New System.Drawing.Point(3, 42)
        Me.esearchcrit1.Name = "esearchcrit1"
        Me.esearchcrit1.Size = New System.Drawing.Size(395, 560)
        Me.esearchcrit1.TabIndex = 2
        '
        'respanel
        '
        Me.respanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.respanel.Controls.Add(Me.reslist)
        Me.respanel.Controls.Add(Me.ToolStrip6)
        Me.respanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.respanel.Location = New System.Drawing.Point(0, 305)
        Me.respanel.Name = "respanel"
        Me.respanel.Padding = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.respanel.Size = New System.Drawing.Size(395, 255)
        Me.respanel.TabIndex = 8
        '
        'reslist
        '
        Me.reslist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reslist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col1, Me.col2})
        Me.reslist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reslist.FullRowSelect = True
        Me.reslist.HideSelection = False
        Me.reslist.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6})
        Me.reslist.LabelWrap = False
        Me.reslist.Location = New System.Drawing.Point(3, 40)
        Me.reslist.Name = "reslist"
        Me.reslist.Size = New System.Drawing.Size(387, 210)
        Me.reslist.SmallImageList = Me.ImageList1
        Me.reslist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.reslist.TabIndex = 14
        Me.reslist.UseCompatibleStateImageBehavior = False
        Me.reslist.View = System.Windows.Forms.View.Details
        '
        'col1
        '
        Me.col1.Text = "Name"
        Me.col1.Width = 200
        '
        'col2
        '
        Me.col2.Text = "Path"
        Me.col2.Width = 200
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        Me.ImageList1.Images.SetKeyName(1, "folder_blue.png")
        Me.ImageList1.Images.SetKeyName(2, "pdf.gif")
        Me.ImageList1.Images.SetKeyName(3, "doc.gif")
        Me.ImageList1.Images.SetKeyName(4, "email.gif")
        Me.ImageList1.Images.SetKeyName(5, "cdf.gif")
        Me.ImageList1.Images.SetKeyName(6, "tif.gif")
        Me.ImageList1.Images.SetKeyName(7, "xls.gif")
        Me.ImageList1.Images.SetKeyName(8, "default.gif")
        Me.ImageList1.Images.SetKeyName(9, "add.png")
        '
        'ToolStrip6
        '
        Me.ToolStrip6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.reslabel, Me.resloadnext})
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 5)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip6.Size = New System.Drawing.Size(387, 35)
        Me.ToolStrip6.TabIndex = 13
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'reslabel
        '
        Me.reslabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.reslabel.Image = CType(resources.GetObject("reslabel.Image"), System.Drawing.Image)
        Me.reslabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.reslabel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.reslabel.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.reslabel.Name = "reslabel"
        Me.reslabel.Size = New System.Drawing.Size(90, 32)
        Me.reslabel.Text = "Result(s):"
        '
        'resloadnext
        '
        Me.resloadnext.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.resloadnext.Image = CType(resources.GetObject("resloadnext.Image"), System.Drawing.Image)
        Me.resloadnext.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.resloadnext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.resloadnext.Name = "resloadnext"
        Me.resloadnext.Size = New System.Drawing.Size(91, 32)
        Me.resloadnext.Text = "more results"
        '
        'sscritpanel
        '
        Me.sscritpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sscritpanel.Controls.Add(Me.sdateto)
        Me.sscritpanel.Controls.Add(Me.sdatel)
        Me.sscritpanel.Controls.Add(Me.sdatecrit)
        Me.sscritpanel.Controls.Add(Me.sfordocs)
        Me.sscritpanel.Controls.Add(Me.sfdname)
        Me.sscritpanel.Controls.Add(Me.Panel6)
        Me.sscritpanel.Controls.Add(Me.Label9)
        Me.sscritpanel.Controls.Add(Me.Label7)
        Me.sscritpanel.Controls.Add(Me.sdatefrom)
        Me.sscritpanel.Controls.Add(Me.snamel)
        Me.sscritpanel.Controls.Add(Me.ToolStrip3)
        Me.sscritpanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.sscritpanel.Location = New System.Drawing.Point(0, 0)
        Me.sscritpanel.Name = "sscritpanel"
        Me.sscritpanel.Size = New System.Drawing.Size(395, 305)
        Me.sscritpanel.TabIndex = 6
        '
        'sdateto
        '
        Me.sdateto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdateto.Location = New System.Drawing.Point(216, 97)
        Me.sdateto.Name = "sdateto"
        Me.sdateto.Size = New System.Drawing.Size(118, 20)
        Me.sdateto.TabIndex = 5
        '
        'sdatel
        '
        Me.sdatel.AutoSize = True
        Me.sdatel.Location = New System.Drawing.Point(194, 99)
        Me.sdatel.Name = "sdatel"
        Me.sdatel.Size = New System.Drawing.Size(23, 13)
        Me.sdatel.TabIndex = 11
        Me.sdatel.Text = "to:"
        '
        'sdatecrit
        '
        Me.sdatecrit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sdatecrit.FormattingEnabled = True
        Me.sdatecrit.Items.AddRange(New Object() {"Between", "After", "Before", "On", " "})
        Me.sdatecrit.Location = New System.Drawing.Point(110, 70)
        Me.sdatecrit.Name = "sdatecrit"
        Me.sdatecrit.Size = New System.Drawing.Size(100, 21)
        Me.sdatecrit.TabIndex = 3
        '
        'sfordocs
        '
        Me.sfordocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sfordocs.FormattingEnabled = True
        Me.sfordocs.Items.AddRange(New Object() {"Folders", "Files"})
        Me.sfordocs.Location = New System.Drawing.Point(110, 8)
        Me.sfordocs.Name = "sfordocs"
        Me.sfordocs.Size = New System.Drawing.Size(224, 21)
        Me.sfordocs.TabIndex = 1
        '
        'sfdname
        '
        Me.sfdname.Location = New System.Drawing.Point(110, 39)
        Me.sfdname.Name = "sfdname"
        Me.sfdname.Size = New System.Drawing.Size(224, 20)
        Me.sfdname.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.fields)
        Me.Panel6.Controls.Add(Me.ToolStrip5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 126)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel6.Size = New System.Drawing.Size(393, 138)
        Me.Panel6.TabIndex = 7
        '
        'fields
        '
        Me.fields.AutoScroll = True
        Me.fields.BackColor = System.Drawing.Color.White
        Me.fields.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fields.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fields.ForeColor = System.Drawing.Color.Black
        Me.fields.Location = New System.Drawing.Point(3, 38)
        Me.fields.Margin = New System.Windows.Forms.Padding(0)
        Me.fields.Name = "fields"
        Me.fields.Size = New System.Drawing.Size(387, 97)
        Me.fields.TabIndex = 23
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cpselec})
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(387, 35)
        Me.ToolStrip5.TabIndex = 1
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'cpselec
        '
        Me.cpselec.Image = CType(resources.GetObject("cpselec.Image"), System.Drawing.Image)
        Me.cpselec.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cpselec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cpselec.Name = "cpselec"
        Me.cpselec.Size = New System.Drawing.Size(37, 28)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Date Created:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(41, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Search for:"
        '
        'sdatefrom
        '
        Me.sdatefrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdatefrom.Location = New System.Drawing.Point(216, 71)
        Me.sdatefrom.Name = "sdatefrom"
        Me.sdatefrom.Size = New System.Drawing.Size(118, 20)
        Me.sdatefrom.TabIndex = 4
        '
        'snamel
        '
        Me.snamel.Location = New System.Drawing.Point(6, 42)
        Me.snamel.Name = "snamel"
        Me.snamel.Size = New System.Drawing.Size(107, 17)
        Me.snamel.TabIndex = 1
        Me.snamel.Text = "File(s) Named:"
        Me.snamel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dosearch, Me.shidess})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 264)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(393, 39)
        Me.ToolStrip3.TabIndex = 12
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'dosearch
        '
        Me.dosearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.dosearch.Image = CType(resources.GetObject("dosearch.Image"), System.Drawing.Image)
        Me.dosearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.dosearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dosearch.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.dosearch.Name = "dosearch"
        Me.dosearch.Size = New System.Drawing.Size(81, 36)
        Me.dosearch.Text = "Search"
        '
        'shidess
        '
        Me.shidess.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.shidess.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.shidess.Image = CType(resources.GetObject("shidess.Image"), System.Drawing.Image)
        Me.shidess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.shidess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.shidess.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.shidess.Name = "shidess"
        Me.shidess.Size = New System.Drawing.Size(23, 36)
        Me.shidess.Text = "Hide"
        '
        'sstriptop
        '
        Me.sstriptop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.sstriptop.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.sstriptop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.esearch, Me.sshowcrit})
        Me.sstriptop.Location = New System.Drawing.Point(3, 3)
        Me.sstriptop.Name = "sstriptop"
        Me.sstriptop.Padding = New System.Windows.Forms.Padding(2)
        Me.sstriptop.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.sstriptop.Size = New System.Drawing.Size(395, 39)
        Me.sstriptop.TabIndex = 1
        Me.sstriptop.Text = "ToolStrip2"
        '
        'esearch
        '
        Me.esearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.esearch.Image = CType(resources.GetObject("esearch.Image"), System.Drawing.Image)
        Me.esearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.esearch.Name = "esearch"
        Me.esearch.Size = New System.Drawing.Size(124, 32)
        Me.esearch.Text = "Search options:"
        '
        'sshowcrit
        '
        Me.sshowcrit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.sshowcrit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sshowcrit.Image = CType(resources.GetObject("sshowcrit.Image"), System.Drawing.Image)
        Me.sshowcrit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sshowcrit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.sshowcrit.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.sshowcrit.Name = "sshowcrit"
        Me.sshowcrit.Size = New System.Drawing.Size(23, 32)
        Me.sshowcrit.Text = "Show"
        Me.sshowcrit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.emaintree)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel3.Size = New System.Drawing.Size(324, 609)
        Me.Panel3.TabIndex = 0
        '
        'emaintree
        '
        Me.emaintree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.emaintree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.emaintree.HideSelection = False
        Me.emaintree.ImageIndex = 0
        Me.emaintree.ImageList = Me.ImageList1
        Me.emaintree.Location = New System.Drawing.Point(2, 45)
        Me.emaintree.Name = "emaintree"
        TreeNode1.Name = "Node0"
        TreeNode1.Text = "Node0"
        TreeNode2.Name = "Node1"
        TreeNode2.Text = "Node1"
        TreeNode3.Name = "Node2"
        TreeNode3.Text = "Node2"
        TreeNode4.Name = "Node3"
        TreeNode4.Text = "Node3"
        TreeNode5.Name = "Node4"
        TreeNode5.Text = "Node4"
        Me.emaintree.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5})
        Me.emaintree.SelectedImageIndex = 1
        Me.emaintree.Size = New System.Drawing.Size(316, 558)
        Me.emaintree.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.exrefreshbut})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(316, 43)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(139, 36)
        Me.ToolStripLabel1.Text = "Select IR location:"
        '
        'exrefreshbut
        '
        Me.exrefreshbut.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.exrefreshbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.exrefreshbut.Image = CType(resources.GetObject("exrefreshbut.Image"), System.Drawing.Image)
        Me.exrefreshbut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.exrefreshbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exrefreshbut.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.exrefreshbut.Name = "exrefreshbut"
        Me.exrefreshbut.Size = New System.Drawing.Size(36, 36)
        Me.exrefreshbut.Text = "Refresh"
        '
        'importpan
        '
        Me.importpan.BackColor = System.Drawing.Color.White
        Me.importpan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.importpan.Controls.Add(Me.imainp)
        Me.importpan.Controls.Add(Me.iiconpanel)
        Me.importpan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.importpan.Location = New System.Drawing.Point(37, 0)
        Me.importpan.Name = "importpan"
        Me.importpan.Padding = New System.Windows.Forms.Padding(3)
        Me.importpan.Size = New System.Drawing.Size(1147, 661)
        Me.importpan.TabIndex = 3
        '
        'imainp
        '
        Me.imainp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imainp.Controls.Add(Me.iiimportprogress)
        Me.imainp.Controls.Add(Me.iimportoptions)
        Me.imainp.Controls.Add(Me.iinavpanel)
        Me.imainp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imainp.Location = New System.Drawing.Point(3, 43)
        Me.imainp.Name = "imainp"
        Me.imainp.Size = New System.Drawing.Size(1137, 611)
        Me.imainp.TabIndex = 9
        '
        'iiimportprogress
        '
        Me.iiimportprogress.BackColor = System.Drawing.Color.White
        Me.iiimportprogress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iiimportprogress.Controls.Add(Me.Panel9)
        Me.iiimportprogress.Controls.Add(Me.Panel10)
        Me.iiimportprogress.Controls.Add(Me.ToolStrip11)
        Me.iiimportprogress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iiimportprogress.Location = New System.Drawing.Point(700, 0)
        Me.iiimportprogress.Name = "iiimportprogress"
        Me.iiimportprogress.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.iiimportprogress.Size = New System.Drawing.Size(433, 607)
        Me.iiimportprogress.TabIndex = 9
        Me.iiimportprogress.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.iiplogerror)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 278)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(425, 324)
        Me.Panel9.TabIndex = 2
        '
        'iiplogerror
        '
        Me.iiplogerror.BackColor = System.Drawing.Color.White
        Me.iiplogerror.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iiplogerror.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iiplogerror.ForeColor = System.Drawing.Color.Black
        Me.iiplogerror.FormattingEnabled = True
        Me.iiplogerror.HorizontalScrollbar = True
        Me.iiplogerror.Location = New System.Drawing.Point(0, 0)
        Me.iiplogerror.Name = "iiplogerror"
        Me.iiplogerror.Size = New System.Drawing.Size(421, 320)
        Me.iiplogerror.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.iiplogdes)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 49)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(425, 229)
        Me.Panel10.TabIndex = 1
        '
        'iiplogdes
        '
        Me.iiplogdes.BackColor = System.Drawing.Color.White
        Me.iiplogdes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iiplogdes.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iiplogdes.ForeColor = System.Drawing.Color.Black
        Me.iiplogdes.FormattingEnabled = True
        Me.iiplogdes.HorizontalScrollbar = True
        Me.iiplogdes.Location = New System.Drawing.Point(0, 0)
        Me.iiplogdes.Name = "iiplogdes"
        Me.iiplogdes.Size = New System.Drawing.Size(421, 225)
        Me.iiplogdes.TabIndex = 1
        '
        'ToolStrip11
        '
        Me.ToolStrip11.BackColor = System.Drawing.Color.White
        Me.ToolStrip11.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.iiprogif, Me.iiproclose, Me.iiprocomplete})
        Me.ToolStrip11.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip11.Name = "ToolStrip11"
        Me.ToolStrip11.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip11.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip11.Size = New System.Drawing.Size(425, 49)
        Me.ToolStrip11.TabIndex = 0
        Me.ToolStrip11.Text = "ToolStrip11"
        '
        'iiprogif
        '
        Me.iiprogif.Image = CType(resources.GetObject("iiprogif.Image"), System.Drawing.Image)
        Me.iiprogif.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.iiprogif.Name = "iiprogif"
        Me.iiprogif.Size = New System.Drawing.Size(209, 36)
        Me.iiprogif.Text = "Processing Import. Please Wait..."
        '
        'iiproclose
        '
        Me.iiproclose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.iiproclose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.iiproclose.Image = CType(resources.GetObject("iiproclose.Image"), System.Drawing.Image)
        Me.iiproclose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.iiproclose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.iiproclose.Name = "iiproclose"
        Me.iiproclose.Size = New System.Drawing.Size(36, 36)
        Me.iiproclose.Text = "Close"
        '
        'iiprocomplete
        '
        Me.iiprocomplete.Image = CType(resources.GetObject("iiprocomplete.Image"), System.Drawing.Image)
        Me.iiprocomplete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.iiprocomplete.Name = "iiprocomplete"
        Me.iiprocomplete.Size = New System.Drawing.Size(127, 36)
        Me.iiprocomplete.Text = "Import Complete"
        '
        'iimportoptions
        '
        Me.iimportoptions.BackColor = System.Drawing.Color.White
        Me.iimportoptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iimportoptions.Controls.Add(Me.iiimportpathop)
        Me.iimportoptions.Controls.Add(Me.iicreatecustom)
        Me.iimportoptions.Controls.Add(Me.iifoldoptions)
        Me.iimportoptions.Controls.Add(Me.Label10)
        Me.iimportoptions.Controls.Add(Me.ToolStrip9)
        Me.iimportoptions.Controls.Add(Me.GroupBox8)
        Me.iimportoptions.Controls.Add(Me.ToolStrip10)
        Me.iimportoptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.iimportoptions.Location = New System.Drawing.Point(295, 0)
        Me.iimportoptions.Name = "iimportoptions"
        Me.iimportoptions.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.iimportoptions.Size = New System.Drawing.Size(405, 607)
        Me.iimportoptions.TabIndex = 4
        '
        'iiimportpathop
        '
        Me.iiimportpathop.AutoSize = True
        Me.iiimportpathop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.iiimportpathop.Controls.Add(Me.iiselectedpath)
        Me.iiimportpathop.Controls.Add(Me.iioriginalpath)
        Me.iiimportpathop.Dock = System.Windows.Forms.DockStyle.Top
        Me.iiimportpathop.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iiimportpathop.Location = New System.Drawing.Point(3, 304)
        Me.iiimportpathop.Name = "iiimportpathop"
        Me.iiimportpathop.Padding = New System.Windows.Forms.Padding(0)
        Me.iiimportpathop.Size = New System.Drawing.Size(397, 88)
        Me.iiimportpathop.TabIndex = 15
        Me.iiimportpathop.TabStop = False
        Me.iiimportpathop.Text = "Import to:"
        '
        'iiselectedpath
        '
        Me.iiselectedpath.Image = My.Resources.Resources.folder
        Me.iiselectedpath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iiselectedpath.Location = New System.Drawing.Point(11, 47)
        Me.iiselectedpath.Name = "iiselectedpath"
        Me.iiselectedpath.Size = New System.Drawing.Size(362, 25)
        Me.iiselectedpath.TabIndex = 0
        Me.iiselectedpath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iiselectedpath.UseVisualStyleBackColor = True
        Me.iiselectedpath.Visible = False
        '
        'iioriginalpath
        '
        Me.iioriginalpath.Checked = True
        Me.iioriginalpath.Image = CType(resources.GetObject("iioriginalpath.Image"), System.Drawing.Image)
        Me.iioriginalpath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iioriginalpath.Location = New System.Drawing.Point(11, 20)
        Me.iioriginalpath.Name = "iioriginalpath"
        Me.iioriginalpath.Size = New System.Drawing.Size(207, 25)
        Me.iioriginalpath.TabIndex = 1
        Me.iioriginalpath.TabStop = True
        Me.iioriginalpath.Text = "Original Path"
        Me.iioriginalpath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iioriginalpath.UseVisualStyleBackColor = True
        '
        'iicreatecustom
        '
        Me.iicreatecustom.Checked = True
        Me.iicreatecustom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iicreatecustom.Dock = System.Windows.Forms.DockStyle.Top
        Me.iicreatecustom.Image = CType(resources.GetObject("iicreatecustom.Image"), System.Drawing.Image)
        Me.iicreatecustom.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iicreatecustom.Location = New System.Drawing.Point(3, 269)
        Me.iicreatecustom.Name = "iicreatecustom"
        Me.iicreatecustom.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.iicreatecustom.Size = New System.Drawing.Size(397, 35)
        Me.iicreatecustom.TabIndex = 17
        Me.iicreatecustom.Text = "Create Custom Properties"
        Me.iicreatecustom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iicreatecustom.UseVisualStyleBackColor = True
        '
        'iifoldoptions
        '
        Me.iifoldoptions.AutoSize = True
        Me.iifoldoptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.iifoldoptions.Controls.Add(Me.iiversions)
        Me.iifoldoptions.Controls.Add(Me.iifilesdesc)
        Me.iifoldoptions.Controls.Add(Me.iifilescc)
        Me.iifoldoptions.Controls.Add(Me.iifoldersdesc)
        Me.iifoldoptions.Controls.Add(Me.iifilescp)
        Me.iifoldoptions.Controls.Add(Me.iifolderscp)
        Me.iifoldoptions.Controls.Add(Me.iifiles)
        Me.iifoldoptions.Controls.Add(Me.iifolders)
        Me.iifoldoptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.iifoldoptions.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iifoldoptions.Location = New System.Drawing.Point(3, 97)
        Me.iifoldoptions.Margin = New System.Windows.Forms.Padding(0)
        Me.iifoldoptions.Name = "iifoldoptions"
        Me.iifoldoptions.Padding = New System.Windows.Forms.Padding(0)
        Me.iifoldoptions.Size = New System.Drawing.Size(397, 172)
        Me.iifoldoptions.TabIndex = 5
        Me.iifoldoptions.TabStop = False
        Me.iifoldoptions.Text = "Folder and File Options:"
        '
        'iiversions
        '
        Me.iiversions.Image = CType(resources.GetObject("iiversions.Image"), System.Drawing.Image)
        Me.iiversions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iiversions.Location = New System.Drawing.Point(218, 129)
        Me.iiversions.Name = "iiversions"
        Me.iiversions.Size = New System.Drawing.Size(170, 27)
        Me.iiversions.TabIndex = 16
        Me.iiversions.Text = "Versions"
        Me.iiversions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.iiversions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iiversions.UseVisualStyleBackColor = True
        '
        'iifilesdesc
        '
        Me.iifilesdesc.Checked = True
        Me.iifilesdesc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifilesdesc.Image = CType(resources.GetObject("iifilesdesc.Image"), System.Drawing.Image)
        Me.iifilesdesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifilesdesc.Location = New System.Drawing.Point(218, 104)
        Me.iifilesdesc.Name = "iifilesdesc"
        Me.iifilesdesc.Size = New System.Drawing.Size(163, 27)
        Me.iifilesdesc.TabIndex = 7
        Me.iifilesdesc.Text = "File Description"
        Me.iifilesdesc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifilesdesc.UseVisualStyleBackColor = True
        '
        'iifilescc
        '
        Me.iifilescc.Checked = True
        Me.iifilescc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifilescc.Image = CType(resources.GetObject("iifilescc.Image"), System.Drawing.Image)
        Me.iifilescc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifilescc.Location = New System.Drawing.Point(218, 77)
        Me.iifilescc.Name = "iifilescc"
        Me.iifilescc.Size = New System.Drawing.Size(163, 27)
        Me.iifilescc.TabIndex = 5
        Me.iifilescc.Text = "File Comments"
        Me.iifilescc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifilescc.UseVisualStyleBackColor = True
        '
        'iifoldersdesc
        '
        Me.iifoldersdesc.Checked = True
        Me.iifoldersdesc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifoldersdesc.Image = CType(resources.GetObject("iifoldersdesc.Image"), System.Drawing.Image)
        Me.iifoldersdesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifoldersdesc.Location = New System.Drawing.Point(11, 56)
        Me.iifoldersdesc.Name = "iifoldersdesc"
        Me.iifoldersdesc.Size = New System.Drawing.Size(187, 25)
        Me.iifoldersdesc.TabIndex = 8
        Me.iifoldersdesc.Text = "Folder Description"
        Me.iifoldersdesc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifoldersdesc.UseVisualStyleBackColor = True
        '
        'iifilescp
        '
        Me.iifilescp.Checked = True
        Me.iifilescp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifilescp.Image = CType(resources.GetObject("iifilescp.Image"), System.Drawing.Image)
        Me.iifilescp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifilescp.Location = New System.Drawing.Point(218, 50)
        Me.iifilescp.Name = "iifilescp"
        Me.iifilescp.Size = New System.Drawing.Size(172, 27)
        Me.iifilescp.TabIndex = 4
        Me.iifilescp.Text = "File Custom Properties"
        Me.iifilescp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifilescp.UseVisualStyleBackColor = True
        '
        'iifolderscp
        '
        Me.iifolderscp.Image = CType(resources.GetObject("iifolderscp.Image"), System.Drawing.Image)
        Me.iifolderscp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifolderscp.Location = New System.Drawing.Point(11, 87)
        Me.iifolderscp.Name = "iifolderscp"
        Me.iifolderscp.Size = New System.Drawing.Size(187, 25)
        Me.iifolderscp.TabIndex = 3
        Me.iifolderscp.Text = "Folder Custom Properties"
        Me.iifolderscp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifolderscp.UseVisualStyleBackColor = True
        '
        'iifiles
        '
        Me.iifiles.Checked = True
        Me.iifiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifiles.Image = CType(resources.GetObject("iifiles.Image"), System.Drawing.Image)
        Me.iifiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifiles.Location = New System.Drawing.Point(218, 23)
        Me.iifiles.Name = "iifiles"
        Me.iifiles.Size = New System.Drawing.Size(170, 27)
        Me.iifiles.TabIndex = 6
        Me.iifiles.Text = "Import File(s)"
        Me.iifiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifiles.UseVisualStyleBackColor = True
        '
        'iifolders
        '
        Me.iifolders.Checked = True
        Me.iifolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iifolders.Image = CType(resources.GetObject("iifolders.Image"), System.Drawing.Image)
        Me.iifolders.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.iifolders.Location = New System.Drawing.Point(11, 25)
        Me.iifolders.Name = "iifolders"
        Me.iifolders.Size = New System.Drawing.Size(182, 25)
        Me.iifolders.TabIndex = 7
        Me.iifolders.Text = "Import Folder(s)"
        Me.iifolders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.iifolders.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label10.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(3, 523)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(397, 34)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "If importing more than 100MB, install/run infoExport on the server were infoRoute" &
    "r is installed to improve performance."
        '
        'ToolStrip9
        '
        Me.ToolStrip9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.iiimportdo, Me.importuser1})
        Me.ToolStrip9.Location = New System.Drawing.Point(3, 557)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStrip9.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip9.Size = New System.Drawing.Size(397, 45)
        Me.ToolStrip9.TabIndex = 13
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'iiimportdo
        '
        Me.iiimportdo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.iiimportdo.Image = CType(resources.GetObject("iiimportdo.Image"), System.Drawing.Image)
        Me.iiimportdo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.iiimportdo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.iiimportdo.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.iiimportdo.Name = "iiimportdo"
        Me.iiimportdo.Size = New System.Drawing.Size(82, 36)
        Me.iiimportdo.Text = "Import"
        '
        'importuser1
        '
        Me.importuser1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.importuser1.Image = CType(resources.GetObject("importuser1.Image"), System.Drawing.Image)
        Me.importuser1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.importuser1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.importuser1.Name = "importuser1"
        Me.importuser1.Size = New System.Drawing.Size(106, 36)
        Me.importuser1.Text = "Create users"
        '
        'GroupBox8
        '
        Me.GroupBox8.AutoSize = True
        Me.GroupBox8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox8.Controls.Add(Me.iiloadfile)
        Me.GroupBox8.Controls.Add(Me.iiinfoexportdata)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(3, 39)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.Size = New System.Drawing.Size(397, 58)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "infoExport Data File:"
        '
        'iiloadfile
        '
        Me.iiloadfile.Location = New System.Drawing.Point(299, 19)
        Me.iiloadfile.Name = "iiloadfile"
        Me.iiloadfile.Size = New System.Drawing.Size(75, 23)
        Me.iiloadfile.TabIndex = 6
        Me.iiloadfile.Text = "Browse..."
        Me.iiloadfile.UseVisualStyleBackColor = True
        '
        'iiinfoexportdata
        '
        Me.iiinfoexportdata.Location = New System.Drawing.Point(12, 20)
        Me.iiinfoexportdata.Name = "iiinfoexportdata"
        Me.iiinfoexportdata.Size = New System.Drawing.Size(281, 20)
        Me.iiinfoexportdata.TabIndex = 5
        '
        'ToolStrip10
        '
        Me.ToolStrip10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3})
        Me.ToolStrip10.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip10.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip10.Size = New System.Drawing.Size(397, 39)
        Me.ToolStrip10.TabIndex = 2
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel3.Image = CType(resources.GetObject("ToolStripLabel3.Image"), System.Drawing.Image)
        Me.ToolStripLabel3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(127, 32)
        Me.ToolStripLabel3.Text = "Import Options:"
        '
        'iinavpanel
        '
        Me.iinavpanel.BackColor = System.Drawing.Color.White
        Me.iinavpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iinavpanel.Controls.Add(Me.iirnav)
        Me.iinavpanel.Controls.Add(Me.ToolStrip8)
        Me.iinavpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.iinavpanel.Location = New System.Drawing.Point(0, 0)
        Me.iinavpanel.Name = "iinavpanel"
        Me.iinavpanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.iinavpanel.Size = New System.Drawing.Size(295, 607)
        Me.iinavpanel.TabIndex = 1
        '
        'iirnav
        '
        Me.iirnav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.iirnav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iirnav.HideSelection = False
        Me.iirnav.ImageIndex = 0
        Me.iirnav.ImageList = Me.ImageList1
        Me.iirnav.Location = New System.Drawing.Point(3, 43)
        Me.iirnav.Name = "iirnav"
        TreeNode6.Name = "Node0"
        TreeNode6.Text = "Node0"
        TreeNode7.Name = "Node1"
        TreeNode7.Text = "Node1"
        TreeNode8.Name = "Node2"
        TreeNode8.Text = "Node2"
        TreeNode9.Name = "Node3"
        TreeNode9.Text = "Node3"
        TreeNode10.Name = "Node4"
        TreeNode10.Text = "Node4"
        Me.iirnav.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Me.iirnav.SelectedImageIndex = 1
        Me.iirnav.Size = New System.Drawing.Size(287, 559)
        Me.iirnav.TabIndex = 1
        '
        'ToolStrip8
        '
        Me.ToolStrip8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.refreshbut})
        Me.ToolStrip8.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip8.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip8.Size = New System.Drawing.Size(287, 43)
        Me.ToolStrip8.TabIndex = 0
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel2.Image = CType(resources.GetObject("ToolStripLabel2.Image"), System.Drawing.Image)
        Me.ToolStripLabel2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(139, 36)
        Me.ToolStripLabel2.Text = "Select IR location:"
        '
        'refreshbut
        '
        Me.refreshbut.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.refreshbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.refreshbut.Image = CType(resources.GetObject("refreshbut.Image"), System.Drawing.Image)
        Me.refreshbut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.refreshbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refreshbut.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.refreshbut.Name = "refreshbut"
        Me.refreshbut.Size = New System.Drawing.Size(36, 36)
        Me.refreshbut.Text = "Refresh"
        '
        'iiconpanel
        '
        Me.iiconpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iiconpanel.Controls.Add(Me.ilogin)
        Me.iiconpanel.Controls.Add(Me.Label6)
        Me.iiconpanel.Controls.Add(Me.ipass)
        Me.iiconpanel.Controls.Add(Me.PictureBox6)
        Me.iiconpanel.Controls.Add(Me.PictureBox3)
        Me.iiconpanel.Controls.Add(Me.PictureBox4)
        Me.iiconpanel.Controls.Add(Me.iurls)
        Me.iiconpanel.Controls.Add(Me.Label3)
        Me.iiconpanel.Controls.Add(Me.Label4)
        Me.iiconpanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.iiconpanel.Location = New System.Drawing.Point(3, 3)
        Me.iiconpanel.Name = "iiconpanel"
        Me.iiconpanel.Size = New System.Drawing.Size(1137, 40)
        Me.iiconpanel.TabIndex = 7
        '
        'ilogin
        '
        Me.ilogin.Image = CType(resources.GetObject("ilogin.Image"), System.Drawing.Image)
        Me.ilogin.Location = New System.Drawing.Point(787, 4)
        Me.ilogin.Name = "ilogin"
        Me.ilogin.Size = New System.Drawing.Size(75, 32)
        Me.ilogin.TabIndex = 6
        Me.ilogin.Text = "Login"
        Me.ilogin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ilogin.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Import"
        '
        'ipass
        '
        Me.ipass.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipass.Location = New System.Drawing.Point(666, 10)
        Me.ipass.Name = "ipass"
        Me.ipass.Size = New System.Drawing.Size(113, 20)
        Me.ipass.TabIndex = 2
        Me.ipass.UseSystemPasswordChar = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(5, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(560, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(128, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'iurls
        '
        Me.iurls.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iurls.FormattingEnabled = True
        Me.iurls.Location = New System.Drawing.Point(193, 10)
        Me.iurls.Name = "iurls"
        Me.iurls.Size = New System.Drawing.Size(350, 21)
        Me.iurls.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(158, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "URL:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(594, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Sysadmin:"
        '
        'esaveselec
        '
        Me.esaveselec.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'exportwork
        '
        Me.exportwork.WorkerReportsProgress = True
        '
        'exportprogressp
        '
        Me.exportprogressp.BackColor = System.Drawing.Color.White
        Me.exportprogressp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.exportprogressp.Controls.Add(Me.Panel5)
        Me.exportprogressp.Controls.Add(Me.Panel4)
        Me.exportprogressp.Controls.Add(Me.ToolStrip7)
        Me.exportprogressp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.exportprogressp.Location = New System.Drawing.Point(37, 0)
        Me.exportprogressp.Name = "exportprogressp"
        Me.exportprogressp.Padding = New System.Windows.Forms.Padding(3)
        Me.exportprogressp.Size = New System.Drawing.Size(1147, 661)
        Me.exportprogressp.TabIndex = 8
        Me.exportprogressp.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.plogerror)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(591, 52)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(549, 602)
        Me.Panel5.TabIndex = 2
        '
        'plogerror
        '
        Me.plogerror.BackColor = System.Drawing.Color.White
        Me.plogerror.Dock = System.Windows.Forms.DockStyle.Fill
        Me.plogerror.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plogerror.ForeColor = System.Drawing.Color.Black
        Me.plogerror.FormattingEnabled = True
        Me.plogerror.HorizontalScrollbar = True
        Me.plogerror.Location = New System.Drawing.Point(0, 0)
        Me.plogerror.Name = "plogerror"
        Me.plogerror.Size = New System.Drawing.Size(545, 598)
        Me.plogerror.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.plogdes)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(3, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(588, 602)
        Me.Panel4.TabIndex = 1
        '
        'plogdes
        '
        Me.plogdes.BackColor = System.Drawing.Color.White
        Me.plogdes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.plogdes.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plogdes.ForeColor = System.Drawing.Color.Black
        Me.plogdes.FormattingEnabled = True
        Me.plogdes.HorizontalScrollbar = True
        Me.plogdes.Location = New System.Drawing.Point(0, 0)
        Me.plogdes.Name = "plogdes"
        Me.plogdes.Size = New System.Drawing.Size(584, 598)
        Me.plogdes.TabIndex = 1
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.Color.White
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pexwhat, Me.pcloseb, Me.pexdone})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip7.Size = New System.Drawing.Size(1137, 49)
        Me.ToolStrip7.TabIndex = 0
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'pexwhat
        '
        Me.pexwhat.Image = CType(resources.GetObject("pexwhat.Image"), System.Drawing.Image)
        Me.pexwhat.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.pexwhat.Name = "pexwhat"
        Me.pexwhat.Size = New System.Drawing.Size(208, 36)
        Me.pexwhat.Text = "Processing Export. Please Wait..."
        '
        'pcloseb
        '
        Me.pcloseb.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.pcloseb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.pcloseb.Image = CType(resources.GetObject("pcloseb.Image"), System.Drawing.Image)
        Me.pcloseb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.pcloseb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pcloseb.Name = "pcloseb"
        Me.pcloseb.Size = New System.Drawing.Size(36, 36)
        Me.pcloseb.Text = "Close"
        '
        'pexdone
        '
        Me.pexdone.Image = CType(resources.GetObject("pexdone.Image"), System.Drawing.Image)
        Me.pexdone.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.pexdone.Name = "pexdone"
        Me.pexdone.Size = New System.Drawing.Size(126, 36)
        Me.pexdone.Text = "Export Complete"
        '
        'preload
        '
        Me.preload.BackColor = System.Drawing.Color.Transparent
        Me.preload.Image = CType(resources.GetObject("preload.Image"), System.Drawing.Image)
        Me.preload.Location = New System.Drawing.Point(568, 257)
        Me.preload.Name = "preload"
        Me.preload.Size = New System.Drawing.Size(48, 48)
        Me.preload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.preload.TabIndex = 7
        Me.preload.TabStop = False
        '
        'iiopenfiles
        '
        Me.iiopenfiles.Filter = "XML files (*.xml)|*.xml"
        Me.iiopenfiles.InitialDirectory = "MyComputer"
        Me.iiopenfiles.Title = "Load infoExport Data File:"
        '
        'iiimportwork
        '
        Me.iiimportwork.WorkerReportsProgress = True
        '
        'tfopenfile1
        '
        Me.tfopenfile1.Filter = "Text files (*.txt)|*.txt"
        Me.tfopenfile1.InitialDirectory = "MyComputer"
        Me.tfopenfile1.Title = "Load infoExport Data File:"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.preload)
        Me.Controls.Add(Me.exportpan)
        Me.Controls.Add(Me.importpan)
        Me.Controls.Add(Me.exportprogressp)
        Me.Controls.Add(Me.menustrip)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(1200, 700)
        Me.MinimumSize = New System.Drawing.Size(1200, 633)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "infoExport"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menustrip.ResumeLayout(False)
        Me.menustrip.PerformLayout()
        Me.exportpan.ResumeLayout(False)
        Me.emainp.ResumeLayout(False)
        Me.eexportpanel.ResumeLayout(False)
        Me.eexportpanel.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.exselectionpan.ResumeLayout(False)
        Me.tfoptionspanel.ResumeLayout(False)
        Me.tfoptionspanel.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.esearchpanel.ResumeLayout(False)
        Me.esearchpanel.PerformLayout()
        Me.esearchcrit1.ResumeLayout(False)
        Me.respanel.ResumeLayout(False)
        Me.respanel.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.sscritpanel.ResumeLayout(False)
        Me.sscritpanel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.sstriptop.ResumeLayout(False)
        Me.sstriptop.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.importpan.ResumeLayout(False)
        Me.imainp.ResumeLayout(False)
        Me.iiimportprogress.ResumeLayout(False)
        Me.iiimportprogress.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.iimportoptions.ResumeLayout(False)
        Me.iimportoptions.PerformLayout()
        Me.iiimportpathop.ResumeLayout(False)
        Me.iifoldoptions.ResumeLayout(False)
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.iinavpanel.ResumeLayout(False)
        Me.iinavpanel.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.iiconpanel.ResumeLayout(False)
        Me.iiconpanel.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exportprogressp.ResumeLayout(False)
        Me.exportprogressp.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        CType(Me.preload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
