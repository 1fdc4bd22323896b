Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM71XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM72XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7210ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7220ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7211ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7221ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM71XXAToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110DCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.连接EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.端口UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.读取配置RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.写入配置WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.选项TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.模块MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM71XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM72XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7210MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7220MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7211ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7221ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM71XXAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110AToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120AToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110DCToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.操作权限ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.英文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.在线更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.HGM7110ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM72XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7210ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7220ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7211ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7221ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM71XXAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110AToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7120AToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HGM7110DCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.IpAddr1 = New OBLARIX.IpAddr
        Me.MenuStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.连接EToolStripMenuItem, Me.选项TToolStripMenuItem, Me.系统工具TToolStripMenuItem, Me.语言ToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.打印PToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM71XXToolStripMenuItem1, Me.HGM72XXToolStripMenuItem1, Me.HGM71XXAToolStripMenuItem2, Me.HGM7110DCToolStripMenuItem})
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'HGM71XXToolStripMenuItem1
        '
        Me.HGM71XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110ToolStripMenuItem2, Me.HGM7120ToolStripMenuItem2})
        Me.HGM71XXToolStripMenuItem1.Name = "HGM71XXToolStripMenuItem1"
        resources.ApplyResources(Me.HGM71XXToolStripMenuItem1, "HGM71XXToolStripMenuItem1")
        '
        'HGM7110ToolStripMenuItem2
        '
        Me.HGM7110ToolStripMenuItem2.Name = "HGM7110ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7110ToolStripMenuItem2, "HGM7110ToolStripMenuItem2")
        '
        'HGM7120ToolStripMenuItem2
        '
        Me.HGM7120ToolStripMenuItem2.Name = "HGM7120ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7120ToolStripMenuItem2, "HGM7120ToolStripMenuItem2")
        '
        'HGM72XXToolStripMenuItem1
        '
        Me.HGM72XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7210ToolStripMenuItem, Me.HGM7220ToolStripMenuItem, Me.HGM7211ToolStripMenuItem, Me.HGM7221ToolStripMenuItem})
        Me.HGM72XXToolStripMenuItem1.Name = "HGM72XXToolStripMenuItem1"
        resources.ApplyResources(Me.HGM72XXToolStripMenuItem1, "HGM72XXToolStripMenuItem1")
        '
        'HGM7210ToolStripMenuItem
        '
        Me.HGM7210ToolStripMenuItem.Name = "HGM7210ToolStripMenuItem"
        resources.ApplyResources(Me.HGM7210ToolStripMenuItem, "HGM7210ToolStripMenuItem")
        '
        'HGM7220ToolStripMenuItem
        '
        Me.HGM7220ToolStripMenuItem.Name = "HGM7220ToolStripMenuItem"
        resources.ApplyResources(Me.HGM7220ToolStripMenuItem, "HGM7220ToolStripMenuItem")
        '
        'HGM7211ToolStripMenuItem
        '
        Me.HGM7211ToolStripMenuItem.Name = "HGM7211ToolStripMenuItem"
        resources.ApplyResources(Me.HGM7211ToolStripMenuItem, "HGM7211ToolStripMenuItem")
        '
        'HGM7221ToolStripMenuItem
        '
        Me.HGM7221ToolStripMenuItem.Name = "HGM7221ToolStripMenuItem"
        resources.ApplyResources(Me.HGM7221ToolStripMenuItem, "HGM7221ToolStripMenuItem")
        '
        'HGM71XXAToolStripMenuItem2
        '
        Me.HGM71XXAToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110AToolStripMenuItem, Me.HGM7120AToolStripMenuItem})
        Me.HGM71XXAToolStripMenuItem2.Name = "HGM71XXAToolStripMenuItem2"
        resources.ApplyResources(Me.HGM71XXAToolStripMenuItem2, "HGM71XXAToolStripMenuItem2")
        '
        'HGM7110AToolStripMenuItem
        '
        Me.HGM7110AToolStripMenuItem.Name = "HGM7110AToolStripMenuItem"
        resources.ApplyResources(Me.HGM7110AToolStripMenuItem, "HGM7110AToolStripMenuItem")
        '
        'HGM7120AToolStripMenuItem
        '
        Me.HGM7120AToolStripMenuItem.Name = "HGM7120AToolStripMenuItem"
        resources.ApplyResources(Me.HGM7120AToolStripMenuItem, "HGM7120AToolStripMenuItem")
        '
        'HGM7110DCToolStripMenuItem
        '
        Me.HGM7110DCToolStripMenuItem.Name = "HGM7110DCToolStripMenuItem"
        resources.ApplyResources(Me.HGM7110DCToolStripMenuItem, "HGM7110DCToolStripMenuItem")
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        resources.ApplyResources(Me.另存为ToolStripMenuItem, "另存为ToolStripMenuItem")
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        resources.ApplyResources(Me.打印PToolStripMenuItem, "打印PToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        '连接EToolStripMenuItem
        '
        Me.连接EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口UToolStripMenuItem, Me.toolStripSeparator13, Me.读取配置RToolStripMenuItem, Me.写入配置WToolStripMenuItem})
        Me.连接EToolStripMenuItem.Name = "连接EToolStripMenuItem"
        resources.ApplyResources(Me.连接EToolStripMenuItem, "连接EToolStripMenuItem")
        '
        '端口UToolStripMenuItem
        '
        Me.端口UToolStripMenuItem.Name = "端口UToolStripMenuItem"
        resources.ApplyResources(Me.端口UToolStripMenuItem, "端口UToolStripMenuItem")
        '
        'toolStripSeparator13
        '
        Me.toolStripSeparator13.Name = "toolStripSeparator13"
        resources.ApplyResources(Me.toolStripSeparator13, "toolStripSeparator13")
        '
        '读取配置RToolStripMenuItem
        '
        resources.ApplyResources(Me.读取配置RToolStripMenuItem, "读取配置RToolStripMenuItem")
        Me.读取配置RToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.读取配置RToolStripMenuItem.Name = "读取配置RToolStripMenuItem"
        '
        '写入配置WToolStripMenuItem
        '
        resources.ApplyResources(Me.写入配置WToolStripMenuItem, "写入配置WToolStripMenuItem")
        Me.写入配置WToolStripMenuItem.Name = "写入配置WToolStripMenuItem"
        '
        '选项TToolStripMenuItem
        '
        Me.选项TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.模块MToolStripMenuItem, Me.操作权限ToolStripMenuItem})
        Me.选项TToolStripMenuItem.Name = "选项TToolStripMenuItem"
        resources.ApplyResources(Me.选项TToolStripMenuItem, "选项TToolStripMenuItem")
        '
        '模块MToolStripMenuItem
        '
        Me.模块MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM71XXToolStripMenuItem, Me.HGM72XXToolStripMenuItem, Me.HGM71XXAToolStripMenuItem1, Me.HGM7110DCToolStripMenuItem2})
        resources.ApplyResources(Me.模块MToolStripMenuItem, "模块MToolStripMenuItem")
        Me.模块MToolStripMenuItem.Name = "模块MToolStripMenuItem"
        '
        'HGM71XXToolStripMenuItem
        '
        Me.HGM71XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110MenuItem, Me.HGM7120MenuItem})
        Me.HGM71XXToolStripMenuItem.Name = "HGM71XXToolStripMenuItem"
        resources.ApplyResources(Me.HGM71XXToolStripMenuItem, "HGM71XXToolStripMenuItem")
        '
        'HGM7110MenuItem
        '
        Me.HGM7110MenuItem.Name = "HGM7110MenuItem"
        resources.ApplyResources(Me.HGM7110MenuItem, "HGM7110MenuItem")
        '
        'HGM7120MenuItem
        '
        Me.HGM7120MenuItem.Name = "HGM7120MenuItem"
        resources.ApplyResources(Me.HGM7120MenuItem, "HGM7120MenuItem")
        '
        'HGM72XXToolStripMenuItem
        '
        Me.HGM72XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7210MenuItem, Me.HGM7220MenuItem, Me.HGM7211ToolStripMenuItem1, Me.HGM7221ToolStripMenuItem1})
        Me.HGM72XXToolStripMenuItem.Name = "HGM72XXToolStripMenuItem"
        resources.ApplyResources(Me.HGM72XXToolStripMenuItem, "HGM72XXToolStripMenuItem")
        '
        'HGM7210MenuItem
        '
        Me.HGM7210MenuItem.Name = "HGM7210MenuItem"
        resources.ApplyResources(Me.HGM7210MenuItem, "HGM7210MenuItem")
        '
        'HGM7220MenuItem
        '
        Me.HGM7220MenuItem.Name = "HGM7220MenuItem"
        resources.ApplyResources(Me.HGM7220MenuItem, "HGM7220MenuItem")
        '
        'HGM7211ToolStripMenuItem1
        '
        Me.HGM7211ToolStripMenuItem1.Name = "HGM7211ToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7211ToolStripMenuItem1, "HGM7211ToolStripMenuItem1")
        '
        'HGM7221ToolStripMenuItem1
        '
        Me.HGM7221ToolStripMenuItem1.Name = "HGM7221ToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7221ToolStripMenuItem1, "HGM7221ToolStripMenuItem1")
        '
        'HGM71XXAToolStripMenuItem1
        '
        Me.HGM71XXAToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110AToolStripMenuItem2, Me.HGM7120AToolStripMenuItem2})
        Me.HGM71XXAToolStripMenuItem1.Name = "HGM71XXAToolStripMenuItem1"
        resources.ApplyResources(Me.HGM71XXAToolStripMenuItem1, "HGM71XXAToolStripMenuItem1")
        '
        'HGM7110AToolStripMenuItem2
        '
        Me.HGM7110AToolStripMenuItem2.Name = "HGM7110AToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7110AToolStripMenuItem2, "HGM7110AToolStripMenuItem2")
        '
        'HGM7120AToolStripMenuItem2
        '
        Me.HGM7120AToolStripMenuItem2.Name = "HGM7120AToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7120AToolStripMenuItem2, "HGM7120AToolStripMenuItem2")
        '
        'HGM7110DCToolStripMenuItem2
        '
        Me.HGM7110DCToolStripMenuItem2.Name = "HGM7110DCToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7110DCToolStripMenuItem2, "HGM7110DCToolStripMenuItem2")
        '
        '操作权限ToolStripMenuItem
        '
        Me.操作权限ToolStripMenuItem.Name = "操作权限ToolStripMenuItem"
        resources.ApplyResources(Me.操作权限ToolStripMenuItem, "操作权限ToolStripMenuItem")
        '
        '系统工具TToolStripMenuItem
        '
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        resources.ApplyResources(Me.系统工具TToolStripMenuItem, "系统工具TToolStripMenuItem")
        '
        '语言ToolStripMenuItem
        '
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中文ToolStripMenuItem, Me.英文ToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        resources.ApplyResources(Me.语言ToolStripMenuItem, "语言ToolStripMenuItem")
        '
        '中文ToolStripMenuItem
        '
        Me.中文ToolStripMenuItem.Checked = True
        Me.中文ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        resources.ApplyResources(Me.中文ToolStripMenuItem, "中文ToolStripMenuItem")
        '
        '英文ToolStripMenuItem
        '
        Me.英文ToolStripMenuItem.Name = "英文ToolStripMenuItem"
        resources.ApplyResources(Me.英文ToolStripMenuItem, "英文ToolStripMenuItem")
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.在线更新ToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        resources.ApplyResources(Me.ContentsToolStripMenuItem, "ContentsToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        '在线更新ToolStripMenuItem
        '
        Me.在线更新ToolStripMenuItem.Name = "在线更新ToolStripMenuItem"
        resources.ApplyResources(Me.在线更新ToolStripMenuItem, "在线更新ToolStripMenuItem")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TreeView1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'TreeView1
        '
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ItemHeight = 20
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("TreeView1.Nodes"), System.Windows.Forms.TreeNode), CType(resources.GetObject("TreeView1.Nodes1"), System.Windows.Forms.TreeNode), CType(resources.GetObject("TreeView1.Nodes2"), System.Windows.Forms.TreeNode)})
        Me.TreeView1.ShowNodeToolTips = True
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.Splitter2, "Splitter2")
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.TabStop = False
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'ToolStripStatusLabel2
        '
        resources.ApplyResources(Me.ToolStripStatusLabel2, "ToolStripStatusLabel2")
        Me.ToolStripStatusLabel2.Image = My.Resources.Resources.通讯正常
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        resources.ApplyResources(Me.ToolStripStatusLabel3, "ToolStripStatusLabel3")
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        '
        'ToolStripProgressBar1
        '
        resources.ApplyResources(Me.ToolStripProgressBar1, "ToolStripProgressBar1")
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        '
        'ToolStripStatusLabel5
        '
        resources.ApplyResources(Me.ToolStripStatusLabel5, "ToolStripStatusLabel5")
        Me.ToolStripStatusLabel5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ActiveLinkColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel6.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.ToolStripStatusLabel6, "ToolStripStatusLabel6")
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 10
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        resources.ApplyResources(Me.ToolStripLabel3, "ToolStripLabel3")
        '
        'ToolStripTextBox3
        '
        resources.ApplyResources(Me.ToolStripTextBox3, "ToolStripTextBox3")
        Me.ToolStripTextBox3.ForeColor = System.Drawing.Color.Red
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        resources.ApplyResources(Me.ToolStripLabel5, "ToolStripLabel5")
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ToolStripSplitButton1, "ToolStripSplitButton1")
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        resources.ApplyResources(Me.ToolStripLabel4, "ToolStripLabel4")
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ToolStripTextBox4, "ToolStripTextBox4")
        Me.ToolStripTextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.ReadOnly = True
        '
        'ToolStrip
        '
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.ToolStripButton9, Me.ToolStripButton8, Me.ToolStripLabel3, Me.ToolStripTextBox3, Me.ToolStripLabel5, Me.ToolStripSplitButton1, Me.ToolStripButton7, Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Name = "ToolStrip"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110ToolStripMenuItem, Me.HGM72XXToolStripMenuItem2, Me.HGM71XXAToolStripMenuItem, Me.HGM7110DCToolStripMenuItem1})
        Me.ToolStripSplitButton2.Image = My.Resources.Resources.NEW0
        resources.ApplyResources(Me.ToolStripSplitButton2, "ToolStripSplitButton2")
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        '
        'HGM7110ToolStripMenuItem
        '
        Me.HGM7110ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HGM7110ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110ToolStripMenuItem1, Me.HGM7120ToolStripMenuItem1})
        Me.HGM7110ToolStripMenuItem.Name = "HGM7110ToolStripMenuItem"
        resources.ApplyResources(Me.HGM7110ToolStripMenuItem, "HGM7110ToolStripMenuItem")
        '
        'HGM7110ToolStripMenuItem1
        '
        Me.HGM7110ToolStripMenuItem1.Name = "HGM7110ToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7110ToolStripMenuItem1, "HGM7110ToolStripMenuItem1")
        '
        'HGM7120ToolStripMenuItem1
        '
        Me.HGM7120ToolStripMenuItem1.Name = "HGM7120ToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7120ToolStripMenuItem1, "HGM7120ToolStripMenuItem1")
        '
        'HGM72XXToolStripMenuItem2
        '
        Me.HGM72XXToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HGM72XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7210ToolStripMenuItem2, Me.HGM7220ToolStripMenuItem2, Me.HGM7211ToolStripMenuItem2, Me.HGM7221ToolStripMenuItem2})
        Me.HGM72XXToolStripMenuItem2.Name = "HGM72XXToolStripMenuItem2"
        resources.ApplyResources(Me.HGM72XXToolStripMenuItem2, "HGM72XXToolStripMenuItem2")
        '
        'HGM7210ToolStripMenuItem2
        '
        Me.HGM7210ToolStripMenuItem2.Name = "HGM7210ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7210ToolStripMenuItem2, "HGM7210ToolStripMenuItem2")
        '
        'HGM7220ToolStripMenuItem2
        '
        Me.HGM7220ToolStripMenuItem2.Name = "HGM7220ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7220ToolStripMenuItem2, "HGM7220ToolStripMenuItem2")
        '
        'HGM7211ToolStripMenuItem2
        '
        Me.HGM7211ToolStripMenuItem2.Name = "HGM7211ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7211ToolStripMenuItem2, "HGM7211ToolStripMenuItem2")
        '
        'HGM7221ToolStripMenuItem2
        '
        Me.HGM7221ToolStripMenuItem2.Name = "HGM7221ToolStripMenuItem2"
        resources.ApplyResources(Me.HGM7221ToolStripMenuItem2, "HGM7221ToolStripMenuItem2")
        '
        'HGM71XXAToolStripMenuItem
        '
        Me.HGM71XXAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110AToolStripMenuItem1, Me.HGM7120AToolStripMenuItem1})
        Me.HGM71XXAToolStripMenuItem.Name = "HGM71XXAToolStripMenuItem"
        resources.ApplyResources(Me.HGM71XXAToolStripMenuItem, "HGM71XXAToolStripMenuItem")
        '
        'HGM7110AToolStripMenuItem1
        '
        Me.HGM7110AToolStripMenuItem1.Name = "HGM7110AToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7110AToolStripMenuItem1, "HGM7110AToolStripMenuItem1")
        '
        'HGM7120AToolStripMenuItem1
        '
        Me.HGM7120AToolStripMenuItem1.Name = "HGM7120AToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7120AToolStripMenuItem1, "HGM7120AToolStripMenuItem1")
        '
        'HGM7110DCToolStripMenuItem1
        '
        Me.HGM7110DCToolStripMenuItem1.Name = "HGM7110DCToolStripMenuItem1"
        resources.ApplyResources(Me.HGM7110DCToolStripMenuItem1, "HGM7110DCToolStripMenuItem1")
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = My.Resources.Resources.保存
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton9, "ToolStripButton9")
        Me.ToolStripButton9.Name = "ToolStripButton9"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
        Me.ToolStripButton8.Name = "ToolStripButton8"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'IpAddr1
        '
        Me.IpAddr1.Addr1 = 192
        Me.IpAddr1.Addr2 = 168
        Me.IpAddr1.Addr3 = 0
        Me.IpAddr1.Addr4 = 101
        Me.IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr1.IpAddress = "192.168.0.101"
        resources.ApplyResources(Me.IpAddr1, "IpAddr1")
        Me.IpAddr1.Name = "IpAddr1"
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
