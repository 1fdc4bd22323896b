Partial Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "

    Friend WithEvents HGM7110ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7210ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7210ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110DCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110DCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110DCToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXAToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110AToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120AToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM72XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7210MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110AToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120AToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7211ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7221ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7211ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7221ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7211ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7221ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IpAddr1 As OBLARIX.IpAddr
#End Region

End Class
