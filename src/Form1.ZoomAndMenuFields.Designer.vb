Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDec As System.Windows.Forms.Button
    Friend WithEvents btnRes As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtZoom As System.Windows.Forms.TextBox
    Friend WithEvents ShowTheReadmeFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtFreezeAW As System.Windows.Forms.RichTextBox
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ViewLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OldLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtUserInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents UserInformationLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents ObjectQueriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeedAObjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeedAObjectAtLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEject As System.Windows.Forms.ToolStripButton
    Friend WithEvents WorldRightsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnListUsers As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents SortByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortByIP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TranslateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorldUniverseAttributesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblOnDuty As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GlobalModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAW As System.Windows.Forms.RichTextBox
    Friend WithEvents EjectManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalChatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTalkChannel As System.Windows.Forms.ComboBox
    Friend WithEvents chkGlobalConsole As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlobalName As System.Windows.Forms.CheckBox
End Class
