Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form-Designer generierter Code"

    Friend WithEvents RibbonButton1 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents ribFahrzeuge As System.Windows.Forms.RibbonTab
    Friend WithEvents ribPNLFahrzeuge As System.Windows.Forms.RibbonPanel
    Friend WithEvents ribPNLBelegeKontakte As System.Windows.Forms.RibbonPanel
    Protected WithEvents ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents mnuEinstellungen As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents mnuDatensicherung As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents mnuBenutzerverwaltung As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonSeparator2 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonSeparator3 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents mnuBeenden As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdFahrzeugBasisdaten As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdFahrtenbuch As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdTanken As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdKosten As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdDokumente As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdKontakte As System.Windows.Forms.RibbonButton
    Friend WithEvents ribPNLSchäden As System.Windows.Forms.RibbonPanel
    Friend WithEvents cmdReparaturen As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdSchäden As System.Windows.Forms.RibbonButton
    Friend WithEvents ribPNLReifen As System.Windows.Forms.RibbonPanel
    Friend WithEvents cmdReifen As System.Windows.Forms.RibbonButton
    Friend WithEvents lvFahrzeuge As System.Windows.Forms.ListView
    Friend WithEvents DS1 As System.Data.DataSet
    Friend WithEvents BNNAvigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dlgImageOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BindingNavSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents RibStart As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibCmdÜbersicht As System.Windows.Forms.RibbonButton
    Friend WithEvents PanelÜbersicht As System.Windows.Forms.Panel
    Friend WithEvents lblProgramminfo As System.Windows.Forms.TextBox
    Friend WithEvents lblWillkommenTitel As System.Windows.Forms.Label
    Friend WithEvents lblTestphaseBisInfo As System.Windows.Forms.TextBox
    Friend WithEvents FahrzeugBasis As System.Windows.Forms.Panel
    Friend WithEvents cmdDeleteTermin As MyXPButton.MyXPButton
    Friend WithEvents cmdAddTermin As MyXPButton.MyXPButton
    Friend WithEvents cmdSaveImage As MyXPButton.MyXPButton
    Friend WithEvents picFahrzeug As System.Windows.Forms.PictureBox
    Friend WithEvents lvTermine As System.Windows.Forms.ListView
#End Region

End Class
