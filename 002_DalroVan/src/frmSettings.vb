' Declares the settings form's controls and a few private fields as the designer-generated half of
' a partial class. Every control is a Friend WithEvents field, so handler methods can bind to it
' with Handles clauses. Those bindings stay attached when a field is reassigned. The form has
' three matching list groups, radio-button panels and six colour buttons, each paired with a plain
' Panel.
Imports System.Data.OleDb
Imports CustomTooltip
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access
Imports Microsoft.VisualBasic.FileIO



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of the three list groups uses the same five controls: a delete button, a refresh
    ''' button, a save or add button, a combo box and a label.
    ''' </summary>
    Friend WithEvents cmdDeleteLand As MyXPButton.MyXPButton
    Friend WithEvents cmdRefreshLand As MyXPButton.MyXPButton
    Friend WithEvents cmdSaveLand As MyXPButton.MyXPButton
    Friend WithEvents cmbLand As ComboBox
    Friend WithEvents lblLänder As Label
    Friend WithEvents cmdDeleteFahrtenArt As MyXPButton.MyXPButton
    Friend WithEvents cmdRefreshFahrtenArt As MyXPButton.MyXPButton
    Friend WithEvents cmdAddFahrtenArt As MyXPButton.MyXPButton
    Friend WithEvents cmbFahrtenArten As ComboBox
    Friend WithEvents lblFahrtenArten As Label
    Friend WithEvents cmdDeleteKostenArt As MyXPButton.MyXPButton
    Friend WithEvents cmdRefreshKostenArt As MyXPButton.MyXPButton
    Friend WithEvents cmdSaveKostenArt As MyXPButton.MyXPButton
    Friend WithEvents cmbKostenArt As ComboBox
    Friend WithEvents lblKostenArten As Label
    Friend WithEvents BallTT As CustomTooltip.BalloonToolTip
    Friend WithEvents pnlWährung As EnhancedPanel.EnhancedPanel.PSLPanel
    ''' <summary>
    ''' Radio buttons in one container are mutually exclusive, so only one of these three can be
    ''' checked at a time.
    ''' </summary>
    Friend WithEvents radUSD As RadioButton
    Friend WithEvents radEURO As RadioButton
    Friend WithEvents radCHF As RadioButton
    Friend WithEvents pnlSprachen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents radEnglisch As RadioButton
    Friend WithEvents radDeutsch As RadioButton
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents cmdDashboardHelp As MyXPButton.MyXPButton
    Friend WithEvents chkAutoSaveDB As CheckBox
    Friend WithEvents pnlKalender As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblMinutenVorStart As Label
    Friend WithEvents lblErinnerung As Label
    ''' <summary>
    ''' Its Value is a Decimal clamped between the control's Minimum and Maximum, so integer use
    ''' needs a conversion.
    ''' </summary>
    Friend WithEvents numKalUD As NumericUpDown
    Friend WithEvents PslPanel1 As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents cmdWeinachtsabendColor As fsButton.fsButton
    Friend WithEvents panColorWNA As Panel
    Friend WithEvents panColorWN As Panel
    Friend WithEvents cmdWeihnachtenColor As fsButton.fsButton
    Friend WithEvents cmdStephanstag As fsButton.fsButton
    Friend WithEvents panColorSt As Panel
    Friend WithEvents CmdSTLC As fsButton.fsButton
    Friend WithEvents panSTLC As Panel
    Friend WithEvents CmdWLC As fsButton.fsButton
    Friend WithEvents panWLC As Panel
    Friend WithEvents panWALC As Panel
    Friend WithEvents CmdWALC As fsButton.fsButton

    ''' <summary>
    ''' Integer fields start at 0, so 0 is what is read until a value is assigned.
    ''' </summary>
    Dim MySelHersteller As Integer

    Dim MySelctedBaureihe As Integer

    ''' <summary>
    ''' Color is a structure, so each of these six fields holds Color.Empty until it is assigned,
    ''' and its IsEmpty is True.
    ''' </summary>
    Dim WNAC As Drawing.Color
    Dim WALC As Drawing.Color
    Dim WNC As Drawing.Color
    Dim WNLC As Drawing.Color
    Dim StT As Drawing.Color
    Dim StTL As Drawing.Color


    ''' <summary>
    ''' Starts as Nothing until a value is assigned.
    ''' </summary>
    Dim argbString As String

End Class
