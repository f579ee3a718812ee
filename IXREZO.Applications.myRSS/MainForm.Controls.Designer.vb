Option Compare Text
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents objImages As System.Windows.Forms.ImageList
    Friend WithEvents objOptionsContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOptionsContextUpdateAllFeeds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionsContextUpdateFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOptionsContextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionsContextDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionsContextProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeedProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckAllFeeds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents objTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents objTrayContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuTrayContextRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrayContextExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrayContextUpdateAllFeeds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents objFeedBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents objFeedsList As System.Windows.Forms.ListBox
    Friend WithEvents objFeedHeader As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents objFeederDetails As System.Windows.Forms.ToolStripLabel
    Friend WithEvents objStatus As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents objRSSItemsImageList As System.Windows.Forms.ImageList
    Friend WithEvents objItemsCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents objToolStrip As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents cmdNewFeed As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditFeed As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteFeed As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNewGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEditGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdAbout As System.Windows.Forms.ToolStripButton
End Class
