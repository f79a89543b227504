' Declares the fields of one part of the partial Windows Forms class frmMain, with no methods
' here. Plain fields hold state that the form's other members share, and some are Public so other
' classes can read or set them. The control fields are declared Friend WithEvents, so any handler
' with a Handles clause naming one of them is attached to whichever instance is assigned to that
' field. Every field starts at its type's default value until code in the class assigns it.
Imports System.ComponentModel
Imports System.Web.HttpUtility
Imports MyXPButton
Imports DalroVan.UserRegistration

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, so code outside the form can set it; it is Nothing until assigned.
    ''' </summary>
    Public lstviewItem As ListViewItem
    Public lstviewItemImageList As ImageList
    ''' <summary>
    ''' An Integer field starts at 0 until assigned.
    ''' </summary>
    Dim MySelHersteller As Integer
    ''' <summary>
    ''' Boolean fields such as this one start as False until code sets them.
    ''' </summary>
    Dim MyNeuesFahrzeug As Boolean
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, so code reading it before
    ''' assignment must allow for Nothing.
    ''' </summary>
    Dim BildPfad As String
    Dim MyTestZeitraumAbgelaufen As Boolean
    ''' <summary>
    ''' The type is qualified through the UserRegistration namespace, so this field needs the
    ''' Imports above or a full path.
    ''' </summary>
    Dim hwInfo As UserRegistration.DataStructures.HWInfo
    Public RegKeyEdition As NotifyServer
    ''' <summary>
    ''' Public, so other classes can set or poll it; it starts as False.
    ''' </summary>
    Public WaitForServer As Boolean
    ''' <summary>
    ''' A Long that starts at 0 until assigned.
    ''' </summary>
    Public CalItemID As Long

#Region "Global Vars"
    Dim _TerminID As Long
    Dim _CalenderSelected As Boolean
    ''' <summary>
    ''' A Date field starts at Date.MinValue, so it cannot tell "not chosen yet" apart from that
    ''' value.
    ''' </summary>
    Dim MySelDate As Date
#End Region

    ''' <summary>
    ''' This container is Nothing until code in the class creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields detaches handlers from the
    ''' old control and attaches them to the new one. Friend makes the fields reachable from
    ''' anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents colID As ColumnHeader
    Friend WithEvents colPrüfung As ColumnHeader
    Friend WithEvents colOrt As ColumnHeader
    Friend WithEvents colDatum As ColumnHeader
    Friend WithEvents colZeit As ColumnHeader
    Friend WithEvents txtBemerkungen As TextBox
    Friend WithEvents cmbAufbau As ComboBox
    Friend WithEvents lblNächsterTermin As Label
    Friend WithEvents cmbZulassungsart As ComboBox
    Friend WithEvents lblZulassungsart As Label
    Friend WithEvents DTPickerZulassung As DateTimePicker
    Friend WithEvents lblZulassung As Label
    Friend WithEvents lblGarantie As Label
    Friend WithEvents txtAnschaffungsjahr As TextBox
    Friend WithEvents lblBaujahr As Label
    Friend WithEvents cmbMotorArt As ComboBox
    Friend WithEvents lblMotorenart As Label
    Friend WithEvents cmbGetriebeart As ComboBox
    Friend WithEvents cmbHersteller As ComboBox
    Friend WithEvents cmbBaureihe As ComboBox
    Friend WithEvents cmbKlasse As ComboBox
    Friend WithEvents txtFarbe As TextBox
    Friend WithEvents cmbTüren As ComboBox
    Friend WithEvents cmbAnzahlSitzplätze As ComboBox
    Friend WithEvents cmbTreibstoffart As ComboBox
    Friend WithEvents txtLeistung As TextBox
    Friend WithEvents txtHubraum As TextBox
    Friend WithEvents txtGesamtgewicht As TextBox
    Friend WithEvents txtLeergewicht As TextBox
    Friend WithEvents txtHöhe As TextBox
    Friend WithEvents txtBreite As TextBox
    Friend WithEvents txtLänge As TextBox
    Friend WithEvents lblBemerkungen As Label
    Friend WithEvents lblHöhe As Label
    Friend WithEvents lblBreite As Label
    Friend WithEvents lblLänge As Label
    Friend WithEvents lblGesamtgewicht As Label
    Friend WithEvents lblLeergewicht As Label
    Friend WithEvents lblLeistung As Label
    Friend WithEvents lblHubraum As Label
    Friend WithEvents lblEnergieart As Label
    Friend WithEvents lblAnzahlSitzplätze As Label
    Friend WithEvents lblTüren As Label
    Friend WithEvents lblAufbau As Label
    Friend WithEvents lblFarbe As Label
    Friend WithEvents lblKlasse As Label
    Friend WithEvents lblBaureihe As Label
    Friend WithEvents lblHersteller As Label
    Friend WithEvents txtGarantie As TextBox
    Friend WithEvents txtBaujahr As TextBox
    Friend WithEvents txtStammnummer As TextBox
    Friend WithEvents txtKennzeichen As TextBox
    Friend WithEvents lblAnschaffungsjahr As Label
    Friend WithEvents lblGetriebeart As Label
    Friend WithEvents lblStammNr As Label
    Friend WithEvents lblKennzeichen As Label
    Friend WithEvents PnlKontakte As Panel
    Friend WithEvents lvKontakte As ListView
    Friend WithEvents ID As ColumnHeader
    Friend WithEvents cFirma As ColumnHeader
    Friend WithEvents cName As ColumnHeader
    Friend WithEvents cVorname As ColumnHeader
    Friend WithEvents cStrasse As ColumnHeader
    Friend WithEvents cPLZ As ColumnHeader
    Friend WithEvents cOrt As ColumnHeader
    Friend WithEvents cLand As ColumnHeader
    Friend WithEvents cZusatz As ColumnHeader
    Friend WithEvents cTelefon1 As ColumnHeader
    Friend WithEvents cTelefon2 As ColumnHeader
    Friend WithEvents cEMail As ColumnHeader
    Friend WithEvents cHomepage As ColumnHeader
    Friend WithEvents cGruppe As ColumnHeader
    Friend WithEvents cAktiv As ColumnHeader
    ''' <summary>
    ''' The type is written as MyXPButton.MyXPButton because the namespace and the class have the
    ''' same name.
    ''' </summary>
    Friend WithEvents cmdAddKontakt As MyXPButton.MyXPButton
    Friend WithEvents cAnrede As ColumnHeader
    Friend WithEvents cmbFilterAktive As ComboBox
    Friend WithEvents selectImageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BildAusrichtungToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents northToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents eastToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents southToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents westToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents editItemToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmdMonat As MyXPButton.MyXPButton
    Friend WithEvents cmdWoche As MyXPButton.MyXPButton
    Friend WithEvents cmdTag As MyXPButton.MyXPButton
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly without marshalling.
    ''' </summary>
    Friend WithEvents T1 As System.Windows.Forms.Timer
    Friend WithEvents lblEnde As Label
    Friend WithEvents DTPKalenderEndZeit As DateTimePicker
    Friend WithEvents lblStart As Label
    Friend WithEvents DTPKalenderZeit As DateTimePicker
    Friend WithEvents DTPKalenderStartDatum As DateTimePicker
    Friend WithEvents RibLizenzierung As RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator8 As RibbonSeparator
    Friend WithEvents mnuEditionBestellwebsite2 As RibbonButton
    Friend WithEvents cmdTankenDiagram As MyXPButton.MyXPButton
    Friend WithEvents cmdKontakteDruckansicht As MyXPButton.MyXPButton
    Friend WithEvents cmdReparaturenDruckansicht As MyXPButton.MyXPButton
    Friend WithEvents cmdSchädenDruckansicht As MyXPButton.MyXPButton
    ''' <summary>
    ''' The full namespace path is needed because the field has the same name as its type, Calendar.
    ''' </summary>
    Friend WithEvents Calendar As System.Windows.Forms.Calendar.Calendar
    Friend WithEvents panelKosten As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    ''' <summary>
    ''' Although named with a txt prefix, these three fields are Labels, so the user cannot edit the
    ''' values they show.
    ''' </summary>
    Friend WithEvents txtRepTotal As Label
    Friend WithEvents txtRepMwSt As Label
    Friend WithEvents txtRepKosten As Label
    Friend WithEvents Label12 As Label
End Class
