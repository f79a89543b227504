Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"


    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlDashboardTanken As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lvDashboardTanken As System.Windows.Forms.ListView
    Friend WithEvents cDashboardID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardDatumZeit As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardKm As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardLiter As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardLiterpreis As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardRabatt As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDashboardTreibstoffArt As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
    Friend WithEvents cmdDruckenTankenDaten As MyXPButton.MyXPButton
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog

    Private WithEvents RibmnuPrint As System.Windows.Forms.RibbonOrbMenuItem
    Private WithEvents RibbonSeparator4 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonSeparator5 As System.Windows.Forms.RibbonSeparator
    Private WithEvents RibcmdPrint As System.Windows.Forms.RibbonDescriptionMenuItem
    Private WithEvents RibcmdPrintPreview As System.Windows.Forms.RibbonDescriptionMenuItem

    Friend WithEvents RibDBVerwaltung As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator6 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibCmdDBSichern As System.Windows.Forms.RibbonButton
    Friend WithEvents RibmnuDBVerzeichnis As System.Windows.Forms.RibbonButton
    Friend WithEvents RibCMDDBAktualisieren As System.Windows.Forms.RibbonButton
    Friend WithEvents ribCalendar As System.Windows.Forms.RibbonPanel
    Friend WithEvents cmdKalender As System.Windows.Forms.RibbonButton
    Friend WithEvents pnlKalender As System.Windows.Forms.Panel
    Friend WithEvents MonthView As System.Windows.Forms.Calendar.MonthView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KalenderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents redTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yellowTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents greenTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents blueTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents otherColorTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MusterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiagonalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VertikalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents noneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeitskalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu1Hour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu30Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu15Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu10Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu6Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu5Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
#End Region

End Class
