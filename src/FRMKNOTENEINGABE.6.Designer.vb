Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKnotenEingabe))
        Me.tabGeometrie = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label152 = New System.Windows.Forms.Label
        Me.gbKreuzung = New System.Windows.Forms.GroupBox
        Me.gbBallungsraum = New System.Windows.Forms.GroupBox
        Me.optBallungsraum2 = New System.Windows.Forms.RadioButton
        Me.optBallungsraum1 = New System.Windows.Forms.RadioButton
        Me.gbInnerorts = New System.Windows.Forms.GroupBox
        Me.optInnerorts2 = New System.Windows.Forms.RadioButton
        Me.optInnerorts1 = New System.Windows.Forms.RadioButton
        Me.optKreuzung2 = New System.Windows.Forms.RadioButton
        Me.optKreuzung1 = New System.Windows.Forms.RadioButton
        Me.chkR3Aufweitung = New System.Windows.Forms.CheckBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.cmbIDStrassenkategorie = New System.Windows.Forms.ComboBox
        Me.lblR7Geometrie = New System.Windows.Forms.Label
        Me.chkR7Aufweitung = New System.Windows.Forms.CheckBox
        Me.lblR6Geometrie = New System.Windows.Forms.Label
        Me.gbR9Vorrang = New System.Windows.Forms.GroupBox
        Me.optR9Vorrang2 = New System.Windows.Forms.RadioButton
        Me.optR9Vorrang1 = New System.Windows.Forms.RadioButton
        Me.Label114 = New System.Windows.Forms.Label
        Me.chkR1Aufweitung = New System.Windows.Forms.CheckBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.lblR8Geometrie = New System.Windows.Forms.Label
        Me.chkR9Aufweitung = New System.Windows.Forms.CheckBox
        Me.lblR5Geometrie = New System.Windows.Forms.Label
        Me.gbR3Vorrang = New System.Windows.Forms.GroupBox
        Me.optR3Vorrang2 = New System.Windows.Forms.RadioButton
        Me.optR3Vorrang1 = New System.Windows.Forms.RadioButton
        Me.Label113 = New System.Windows.Forms.Label
        Me.txtR7Plaetze = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.lblR9Geometrie = New System.Windows.Forms.Label
        Me.chkR3Insel = New System.Windows.Forms.CheckBox
        Me.lblR4Geometrie = New System.Windows.Forms.Label
        Me.txtR1Plaetze = New System.Windows.Forms.TextBox
        Me.cmbVP = New System.Windows.Forms.ComboBox
        Me.lblR2Name = New System.Windows.Forms.Label
        Me.txsR11Name = New System.Windows.Forms.TextBox
        Me.chkR9Insel = New System.Windows.Forms.CheckBox
        Me.lblR10Geometrie = New System.Windows.Forms.Label
        Me.cmbR5Aufweitung = New System.Windows.Forms.ComboBox
        Me.lblR3Geometrie = New System.Windows.Forms.Label
        Me.lblGeo5 = New System.Windows.Forms.Label
        Me.chkR12Insel = New System.Windows.Forms.CheckBox
        Me.lblR11Name = New System.Windows.Forms.Label
        Me.txsR2Name = New System.Windows.Forms.TextBox
        Me.picR1Vorfahrt = New System.Windows.Forms.PictureBox
        Me.lblR11Geometrie = New System.Windows.Forms.Label
        Me.gbR11Vorrang = New System.Windows.Forms.GroupBox
        Me.optR11Vorrang2 = New System.Windows.Forms.RadioButton
        Me.optR11Vorrang1 = New System.Windows.Forms.RadioButton
        Me.lblR2Geometrie = New System.Windows.Forms.Label
        Me.lblGeo4 = New System.Windows.Forms.Label
        Me.chkR6Insel = New System.Windows.Forms.CheckBox
        Me.lblR5Name = New System.Windows.Forms.Label
        Me.txsR8Name = New System.Windows.Forms.TextBox
        Me.picR2Vorfahrt = New System.Windows.Forms.PictureBox
        Me.lblR12Geometrie = New System.Windows.Forms.Label
        Me.gbR5Vorrang = New System.Windows.Forms.GroupBox
        Me.optR5Vorrang2 = New System.Windows.Forms.RadioButton
        Me.optR5Vorrang1 = New System.Windows.Forms.RadioButton
        Me.lblR1Geometrie = New System.Windows.Forms.Label
        Me.lblGeo3 = New System.Windows.Forms.Label
        Me.cmbR11Aufweitung = New System.Windows.Forms.ComboBox
        Me.lblR8Name = New System.Windows.Forms.Label
        Me.txsR5Name = New System.Windows.Forms.TextBox
        Me.picR7Vorfahrt = New System.Windows.Forms.PictureBox
        Me.lblGeo1 = New System.Windows.Forms.Label
        Me.gbR8Fahrsteifen = New System.Windows.Forms.GroupBox
        Me.optR8Fahrsteifen2 = New System.Windows.Forms.RadioButton
        Me.optR8Fahrsteifen1 = New System.Windows.Forms.RadioButton
        Me.gbR2Fahrsteifen = New System.Windows.Forms.GroupBox
        Me.optR2Fahrsteifen2 = New System.Windows.Forms.RadioButton
        Me.optR2Fahrsteifen1 = New System.Windows.Forms.RadioButton
        Me.lblGeo2 = New System.Windows.Forms.Label
        Me.picR8Vorfahrt = New System.Windows.Forms.PictureBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.picKreuzung = New System.Windows.Forms.PictureBox
        Me.tabVorgaben = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.butStandard = New Infragistics.Win.Misc.UltraButton
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.lblPHI = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.lblLinksabbiegen = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.txZGZLAaBmR = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.txZGZLAaBoR = New System.Windows.Forms.TextBox
        Me.Label254 = New System.Windows.Forms.Label
        Me.txZGZLEaB = New System.Windows.Forms.TextBox
        Me.Label255 = New System.Windows.Forms.Label
        Me.txZGZKRaB = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txZGZREaB = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtFahrzeug = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.txZGZLAiBmR = New System.Windows.Forms.TextBox
        Me.txtLKWlang = New System.Windows.Forms.TextBox
        Me.txZGZLAiBoR = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txZGZLEiB = New System.Windows.Forms.TextBox
        Me.txtLKW = New System.Windows.Forms.TextBox
        Me.txZGZKRiB = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txZGZREiB = New System.Windows.Forms.TextBox
        Me.txtPKW = New System.Windows.Forms.TextBox
        Me.txZGZLAI = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txZGZLEI = New System.Windows.Forms.TextBox
        Me.txtMotorrad = New System.Windows.Forms.TextBox
        Me.txZGZKRI = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txZGZREI = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtFahrrad = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtVerkehrsstrom = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtQNull = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txZFZLAmR = New System.Windows.Forms.TextBox
        Me.txtMueNull = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.txZFZLAoR = New System.Windows.Forms.TextBox
        Me.txtWartezeit = New System.Windows.Forms.TextBox
        Me.txZFZLAI = New System.Windows.Forms.TextBox
        Me.txZFZREoRH = New System.Windows.Forms.TextBox
        Me.txZFZLEI = New System.Windows.Forms.TextBox
        Me.txZFZREoRV = New System.Windows.Forms.TextBox
        Me.txZFZKRI = New System.Windows.Forms.TextBox
        Me.txZFZREmRH = New System.Windows.Forms.TextBox
        Me.txZFZREI = New System.Windows.Forms.TextBox
        Me.txZFZREmRV = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txZFZKRoRH = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txZFZKRoRV = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txZFZKRmRH = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txZFZKRmRV = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txZFZLEoRH = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txZFZLEoRV = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txZFZLEmRH = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txZFZLEmRV = New System.Windows.Forms.TextBox
        Me.tabVerkehrsstroeme = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblR2Name1 = New System.Windows.Forms.Label
        Me.gbFahrzeugeingabe = New System.Windows.Forms.GroupBox
        Me.optFahrzeugeingabe2 = New System.Windows.Forms.RadioButton
        Me.optFahrzeugeingabe1 = New System.Windows.Forms.RadioButton
        Me.lblR11Name1 = New System.Windows.Forms.Label
        Me.txtR1Fahrrad = New System.Windows.Forms.TextBox
        Me.lblR5Name1 = New System.Windows.Forms.Label
        Me.lblR1Verkehr = New System.Windows.Forms.Label
        Me.lblR8Name1 = New System.Windows.Forms.Label
        Me.txtR1LKW = New System.Windows.Forms.TextBox
        Me.txtR1PKW = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtR1KFZeinspurig = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtR1Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR8Links = New System.Windows.Forms.TextBox
        Me.txtR1LKWlang = New System.Windows.Forms.TextBox
        Me.txtR8Rechts = New System.Windows.Forms.TextBox
        Me.lblVerkehr1 = New System.Windows.Forms.Label
        Me.txtR2Links = New System.Windows.Forms.TextBox
        Me.lblVerkehr2 = New System.Windows.Forms.Label
        Me.txtR2Rechts = New System.Windows.Forms.TextBox
        Me.lblVerkehr3 = New System.Windows.Forms.Label
        Me.lblVerkehr4 = New System.Windows.Forms.Label
        Me.txtR12LKWlang = New System.Windows.Forms.TextBox
        Me.lblVerkehr5 = New System.Windows.Forms.Label
        Me.txtR12Fahrzeug = New System.Windows.Forms.TextBox
        Me.lblVerkehr6 = New System.Windows.Forms.Label
        Me.txtR12KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR2Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR12PKW = New System.Windows.Forms.TextBox
        Me.lblR2Verkehr = New System.Windows.Forms.Label
        Me.txtR12LKW = New System.Windows.Forms.TextBox
        Me.txtR2LKW = New System.Windows.Forms.TextBox
        Me.lblR12Verkehr = New System.Windows.Forms.Label
        Me.txtR2PKW = New System.Windows.Forms.TextBox
        Me.txtR12Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR2KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR11LKWlang = New System.Windows.Forms.TextBox
        Me.txtR2Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR11Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR2LKWlang = New System.Windows.Forms.TextBox
        Me.txtR11KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR3Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR11PKW = New System.Windows.Forms.TextBox
        Me.lblR3Verkehr = New System.Windows.Forms.Label
        Me.txtR11LKW = New System.Windows.Forms.TextBox
        Me.txtR3LKW = New System.Windows.Forms.TextBox
        Me.lblR11Verkehr = New System.Windows.Forms.Label
        Me.txtR3PKW = New System.Windows.Forms.TextBox
        Me.txtR11Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR3KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR10LKWlang = New System.Windows.Forms.TextBox
        Me.txtR3Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR10Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR3LKWlang = New System.Windows.Forms.TextBox
        Me.txtR10KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR4Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR10PKW = New System.Windows.Forms.TextBox
        Me.lblR4Verkehr = New System.Windows.Forms.Label
        Me.txtR10LKW = New System.Windows.Forms.TextBox
        Me.txtR4LKW = New System.Windows.Forms.TextBox
        Me.lblR10Verkehr = New System.Windows.Forms.Label
        Me.txtR4PKW = New System.Windows.Forms.TextBox
        Me.txtR10Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR4KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR9LKWlang = New System.Windows.Forms.TextBox
        Me.txtR4Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR9Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR4LKWlang = New System.Windows.Forms.TextBox
        Me.txtR9KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR5Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR9PKW = New System.Windows.Forms.TextBox
        Me.lblR5Verkehr = New System.Windows.Forms.Label
        Me.txtR9LKW = New System.Windows.Forms.TextBox
        Me.txtR5LKW = New System.Windows.Forms.TextBox
        Me.lblR9Verkehr = New System.Windows.Forms.Label
        Me.txtR5PKW = New System.Windows.Forms.TextBox
        Me.txtR9Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR5KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR8LKWlang = New System.Windows.Forms.TextBox
        Me.txtR5Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR8Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR5LKWlang = New System.Windows.Forms.TextBox
        Me.txtR8KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR6Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR8PKW = New System.Windows.Forms.TextBox
        Me.lblR6Verkehr = New System.Windows.Forms.Label
        Me.txtR8LKW = New System.Windows.Forms.TextBox
        Me.txtR6LKW = New System.Windows.Forms.TextBox
        Me.lblR8Verkehr = New System.Windows.Forms.Label
        Me.txtR6PKW = New System.Windows.Forms.TextBox
        Me.txtR8Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR6KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR7LKWlang = New System.Windows.Forms.TextBox
        Me.txtR6Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR7Fahrzeug = New System.Windows.Forms.TextBox
        Me.txtR6LKWlang = New System.Windows.Forms.TextBox
        Me.txtR7KFZeinspurig = New System.Windows.Forms.TextBox
        Me.txtR7Fahrrad = New System.Windows.Forms.TextBox
        Me.txtR7PKW = New System.Windows.Forms.TextBox
        Me.lblR7Verkehr = New System.Windows.Forms.Label
        Me.txtR7LKW = New System.Windows.Forms.TextBox
        Me.picKreuzung1 = New System.Windows.Forms.PictureBox
        Me.tabEinzelstroeme = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label263 = New System.Windows.Forms.Label
        Me.lstMischstroeme = New System.Windows.Forms.ListView
        Me.colMRelation = New System.Windows.Forms.ColumnHeader
        Me.colMGQ = New System.Windows.Forms.ColumnHeader
        Me.colML = New System.Windows.Forms.ColumnHeader
        Me.colMg = New System.Windows.Forms.ColumnHeader
        Me.colMLR = New System.Windows.Forms.ColumnHeader
        Me.colMW = New System.Windows.Forms.ColumnHeader
        Me.colMQS = New System.Windows.Forms.ColumnHeader
        Me.colMN95 = New System.Windows.Forms.ColumnHeader
        Me.Label265 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.txi01Streifen = New System.Windows.Forms.TextBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.txi07Streifen = New System.Windows.Forms.TextBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.lstLinksabbiege = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.lblR2Name2 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.lblR11Name2 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.lblR5Name2 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.lblR8Name2 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.lbl07Streifen = New System.Windows.Forms.Label
        Me.lstEinzelstroeme = New System.Windows.Forms.ListView
        Me.colRelation = New System.Windows.Forms.ColumnHeader
        Me.colEQ = New System.Windows.Forms.ColumnHeader
        Me.colEGQ = New System.Windows.Forms.ColumnHeader
        Me.colEqp = New System.Windows.Forms.ColumnHeader
        Me.colEGL = New System.Windows.Forms.ColumnHeader
        Me.colEL = New System.Windows.Forms.ColumnHeader
        Me.colEg = New System.Windows.Forms.ColumnHeader
        Me.colEp0 = New System.Windows.Forms.ColumnHeader
        Me.colELR = New System.Windows.Forms.ColumnHeader
        Me.colEW = New System.Windows.Forms.ColumnHeader
        Me.colEQS = New System.Windows.Forms.ColumnHeader
        Me.colN95 = New System.Windows.Forms.ColumnHeader
        Me.lbl01Streifen = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.picKreuzung2 = New System.Windows.Forms.PictureBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.tabZusammenfassung = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.lstZusammenStroeme = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.lblR8Name3 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.lblR5Name3 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.lblR11Name3 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.lblR2Name3 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.lstZusammenLinks = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.picKreuzung3 = New System.Windows.Forms.PictureBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.butBerechnen = New Infragistics.Win.Misc.UltraButton
        Me.butDrucken = New Infragistics.Win.Misc.UltraButton
        Me.panEingabe = New System.Windows.Forms.Panel
        Me.butSchreiben = New Infragistics.Win.Misc.UltraButton
        Me.butBeenden = New Infragistics.Win.Misc.UltraButton
        Me.tabEingabe = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.txtDatengrundlage = New System.Windows.Forms.TextBox
        Me.lblVerkehrsdaten = New System.Windows.Forms.Label
        Me.txtKnotenpunkt = New System.Windows.Forms.TextBox
        Me.lblKnotenpunkt = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.txtVA = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.txtK = New System.Windows.Forms.TextBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.txtd = New System.Windows.Forms.TextBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.txtPHIbMAX = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.txtb2 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtb1 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtPHIb = New System.Windows.Forms.TextBox
        Me.lblPHIAlt = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.lblLinksV7 = New System.Windows.Forms.Label
        Me.lblLinksV1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmKnotenEingabe_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.timStart = New System.Windows.Forms.Timer(Me.components)
        Me.tabGeometrie.SuspendLayout()
        Me.gbKreuzung.SuspendLayout()
        Me.gbBallungsraum.SuspendLayout()
        Me.gbInnerorts.SuspendLayout()
        Me.gbR9Vorrang.SuspendLayout()
        Me.gbR3Vorrang.SuspendLayout()
        CType(Me.picR1Vorfahrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbR11Vorrang.SuspendLayout()
        CType(Me.picR2Vorfahrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbR5Vorrang.SuspendLayout()
        CType(Me.picR7Vorfahrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbR8Fahrsteifen.SuspendLayout()
        Me.gbR2Fahrsteifen.SuspendLayout()
        CType(Me.picR8Vorfahrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKreuzung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVorgaben.SuspendLayout()
        Me.tabVerkehrsstroeme.SuspendLayout()
        Me.gbFahrzeugeingabe.SuspendLayout()
        CType(Me.picKreuzung1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEinzelstroeme.SuspendLayout()
        CType(Me.picKreuzung2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabZusammenfassung.SuspendLayout()
        CType(Me.picKreuzung3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panEingabe.SuspendLayout()
        CType(Me.tabEingabe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEingabe.SuspendLayout()
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmKnotenEingabe_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabGeometrie
        '
        Me.tabGeometrie.Controls.Add(Me.Label152)
        Me.tabGeometrie.Controls.Add(Me.gbKreuzung)
        Me.tabGeometrie.Controls.Add(Me.chkR3Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.Label117)
        Me.tabGeometrie.Controls.Add(Me.cmbIDStrassenkategorie)
        Me.tabGeometrie.Controls.Add(Me.lblR7Geometrie)
        Me.tabGeometrie.Controls.Add(Me.chkR7Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.lblR6Geometrie)
        Me.tabGeometrie.Controls.Add(Me.gbR9Vorrang)
        Me.tabGeometrie.Controls.Add(Me.Label114)
        Me.tabGeometrie.Controls.Add(Me.chkR1Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.Label115)
        Me.tabGeometrie.Controls.Add(Me.Label151)
        Me.tabGeometrie.Controls.Add(Me.lblR8Geometrie)
        Me.tabGeometrie.Controls.Add(Me.chkR9Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.lblR5Geometrie)
        Me.tabGeometrie.Controls.Add(Me.gbR3Vorrang)
        Me.tabGeometrie.Controls.Add(Me.Label113)
        Me.tabGeometrie.Controls.Add(Me.txtR7Plaetze)
        Me.tabGeometrie.Controls.Add(Me.Label116)
        Me.tabGeometrie.Controls.Add(Me.Label142)
        Me.tabGeometrie.Controls.Add(Me.lblR9Geometrie)
        Me.tabGeometrie.Controls.Add(Me.chkR3Insel)
        Me.tabGeometrie.Controls.Add(Me.lblR4Geometrie)
        Me.tabGeometrie.Controls.Add(Me.txtR1Plaetze)
        Me.tabGeometrie.Controls.Add(Me.cmbVP)
        Me.tabGeometrie.Controls.Add(Me.lblR2Name)
        Me.tabGeometrie.Controls.Add(Me.txsR11Name)
        Me.tabGeometrie.Controls.Add(Me.chkR9Insel)
        Me.tabGeometrie.Controls.Add(Me.lblR10Geometrie)
        Me.tabGeometrie.Controls.Add(Me.cmbR5Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.lblR3Geometrie)
        Me.tabGeometrie.Controls.Add(Me.lblGeo5)
        Me.tabGeometrie.Controls.Add(Me.chkR12Insel)
        Me.tabGeometrie.Controls.Add(Me.lblR11Name)
        Me.tabGeometrie.Controls.Add(Me.txsR2Name)
        Me.tabGeometrie.Controls.Add(Me.picR1Vorfahrt)
        Me.tabGeometrie.Controls.Add(Me.lblR11Geometrie)
        Me.tabGeometrie.Controls.Add(Me.gbR11Vorrang)
        Me.tabGeometrie.Controls.Add(Me.lblR2Geometrie)
        Me.tabGeometrie.Controls.Add(Me.lblGeo4)
        Me.tabGeometrie.Controls.Add(Me.chkR6Insel)
        Me.tabGeometrie.Controls.Add(Me.lblR5Name)
        Me.tabGeometrie.Controls.Add(Me.txsR8Name)
        Me.tabGeometrie.Controls.Add(Me.picR2Vorfahrt)
        Me.tabGeometrie.Controls.Add(Me.lblR12Geometrie)
        Me.tabGeometrie.Controls.Add(Me.gbR5Vorrang)
        Me.tabGeometrie.Controls.Add(Me.lblR1Geometrie)
        Me.tabGeometrie.Controls.Add(Me.lblGeo3)
        Me.tabGeometrie.Controls.Add(Me.cmbR11Aufweitung)
        Me.tabGeometrie.Controls.Add(Me.lblR8Name)
        Me.tabGeometrie.Controls.Add(Me.txsR5Name)
        Me.tabGeometrie.Controls.Add(Me.picR7Vorfahrt)
        Me.tabGeometrie.Controls.Add(Me.lblGeo1)
        Me.tabGeometrie.Controls.Add(Me.gbR8Fahrsteifen)
        Me.tabGeometrie.Controls.Add(Me.gbR2Fahrsteifen)
        Me.tabGeometrie.Controls.Add(Me.lblGeo2)
        Me.tabGeometrie.Controls.Add(Me.picR8Vorfahrt)
        Me.tabGeometrie.Controls.Add(Me.Label141)
        Me.tabGeometrie.Controls.Add(Me.picKreuzung)
        Me.tabGeometrie.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabGeometrie.Name = "tabGeometrie"
        Me.tabGeometrie.Size = New System.Drawing.Size(989, 578)
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(19, 107)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(208, 16)
        Me.Label152.TabIndex = 332
        Me.Label152.Text = "Straßenkategorie übergeordnete Straße:"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbKreuzung
        '
        Me.gbKreuzung.BackColor = System.Drawing.Color.Transparent
        Me.gbKreuzung.Controls.Add(Me.gbBallungsraum)
        Me.gbKreuzung.Controls.Add(Me.gbInnerorts)
        Me.gbKreuzung.Controls.Add(Me.optKreuzung2)
        Me.gbKreuzung.Controls.Add(Me.optKreuzung1)
        Me.gbKreuzung.Location = New System.Drawing.Point(19, 19)
        Me.gbKreuzung.Name = "gbKreuzung"
        Me.gbKreuzung.Size = New System.Drawing.Size(440, 72)
        Me.gbKreuzung.TabIndex = 0
        Me.gbKreuzung.TabStop = False
        '
        'gbBallungsraum
        '
        Me.gbBallungsraum.Controls.Add(Me.optBallungsraum2)
        Me.gbBallungsraum.Controls.Add(Me.optBallungsraum1)
        Me.gbBallungsraum.Location = New System.Drawing.Point(208, 0)
        Me.gbBallungsraum.Name = "gbBallungsraum"
        Me.gbBallungsraum.Size = New System.Drawing.Size(232, 72)
        Me.gbBallungsraum.TabIndex = 2
        Me.gbBallungsraum.TabStop = False
        '
        'optBallungsraum2
        '
        Me.optBallungsraum2.Location = New System.Drawing.Point(8, 40)
        Me.optBallungsraum2.Name = "optBallungsraum2"
        Me.optBallungsraum2.Size = New System.Drawing.Size(184, 24)
        Me.optBallungsraum2.TabIndex = 1
        Me.optBallungsraum2.Text = "außerhalb von Ballungsräumen"
        '
        'optBallungsraum1
        '
        Me.optBallungsraum1.Location = New System.Drawing.Point(8, 16)
        Me.optBallungsraum1.Name = "optBallungsraum1"
        Me.optBallungsraum1.Size = New System.Drawing.Size(184, 24)
        Me.optBallungsraum1.TabIndex = 0
        Me.optBallungsraum1.Text = "innerhalb von Ballungsräumen"
        '
        'gbInnerorts
        '
        Me.gbInnerorts.Controls.Add(Me.optInnerorts2)
        Me.gbInnerorts.Controls.Add(Me.optInnerorts1)
        Me.gbInnerorts.Location = New System.Drawing.Point(120, 0)
        Me.gbInnerorts.Name = "gbInnerorts"
        Me.gbInnerorts.Size = New System.Drawing.Size(120, 72)
        Me.gbInnerorts.TabIndex = 1
        Me.gbInnerorts.TabStop = False
        '
        'optInnerorts2
        '
        Me.optInnerorts2.Location = New System.Drawing.Point(8, 40)
        Me.optInnerorts2.Name = "optInnerorts2"
        Me.optInnerorts2.Size = New System.Drawing.Size(80, 24)
        Me.optInnerorts2.TabIndex = 1
        Me.optInnerorts2.Text = "außerorts"
        '
        'optInnerorts1
        '
        Me.optInnerorts1.Location = New System.Drawing.Point(8, 16)
        Me.optInnerorts1.Name = "optInnerorts1"
        Me.optInnerorts1.Size = New System.Drawing.Size(80, 24)
        Me.optInnerorts1.TabIndex = 0
        Me.optInnerorts1.Text = "innerorts"
        '
        'optKreuzung2
        '
        Me.optKreuzung2.Location = New System.Drawing.Point(16, 40)
        Me.optKreuzung2.Name = "optKreuzung2"
        Me.optKreuzung2.Size = New System.Drawing.Size(88, 24)
        Me.optKreuzung2.TabIndex = 1
        Me.optKreuzung2.Text = "T-Kreuzung"
        '
        'optKreuzung1
        '
        Me.optKreuzung1.Location = New System.Drawing.Point(16, 16)
        Me.optKreuzung1.Name = "optKreuzung1"
        Me.optKreuzung1.Size = New System.Drawing.Size(88, 24)
        Me.optKreuzung1.TabIndex = 0
        Me.optKreuzung1.Text = "Kreuzung"
        '
        'chkR3Aufweitung
        '
        Me.chkR3Aufweitung.BackColor = System.Drawing.Color.Transparent
        Me.chkR3Aufweitung.Location = New System.Drawing.Point(187, 262)
        Me.chkR3Aufweitung.Name = "chkR3Aufweitung"
        Me.chkR3Aufweitung.Size = New System.Drawing.Size(16, 16)
        Me.chkR3Aufweitung.TabIndex = 14
        Me.chkR3Aufweitung.UseVisualStyleBackColor = False
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(290, 134)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(8, 16)
        Me.Label117.TabIndex = 316
        Me.Label117.Text = "v"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbIDStrassenkategorie
        '
        Me.cmbIDStrassenkategorie.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cmbIDStrassenkategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIDStrassenkategorie.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cmbIDStrassenkategorie.Location = New System.Drawing.Point(235, 107)
        Me.cmbIDStrassenkategorie.Name = "cmbIDStrassenkategorie"
        Me.cmbIDStrassenkategorie.Size = New System.Drawing.Size(288, 22)
        Me.cmbIDStrassenkategorie.TabIndex = 5
        '
        'lblR7Geometrie
        '
        Me.lblR7Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR7Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR7Geometrie.Location = New System.Drawing.Point(19, 358)
        Me.lblR7Geometrie.Name = "lblR7Geometrie"
        Me.lblR7Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR7Geometrie.TabIndex = 155
        Me.lblR7Geometrie.Text = "Relation 07:"
        Me.lblR7Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkR7Aufweitung
        '
        Me.chkR7Aufweitung.BackColor = System.Drawing.Color.Transparent
        Me.chkR7Aufweitung.Location = New System.Drawing.Point(187, 358)
        Me.chkR7Aufweitung.Name = "chkR7Aufweitung"
        Me.chkR7Aufweitung.Size = New System.Drawing.Size(16, 16)
        Me.chkR7Aufweitung.TabIndex = 21
        Me.chkR7Aufweitung.UseVisualStyleBackColor = False
        '
        'lblR6Geometrie
        '
        Me.lblR6Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR6Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR6Geometrie.Location = New System.Drawing.Point(19, 334)
        Me.lblR6Geometrie.Name = "lblR6Geometrie"
        Me.lblR6Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR6Geometrie.TabIndex = 154
        Me.lblR6Geometrie.Text = "Relation 06:"
        Me.lblR6Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbR9Vorrang
        '
        Me.gbR9Vorrang.BackColor = System.Drawing.Color.Transparent
        Me.gbR9Vorrang.Controls.Add(Me.optR9Vorrang2)
        Me.gbR9Vorrang.Controls.Add(Me.optR9Vorrang1)
        Me.gbR9Vorrang.Location = New System.Drawing.Point(371, 399)
        Me.gbR9Vorrang.Name = "gbR9Vorrang"
        Me.gbR9Vorrang.Size = New System.Drawing.Size(104, 24)
        Me.gbR9Vorrang.TabIndex = 27
        Me.gbR9Vorrang.TabStop = False
        '
        'optR9Vorrang2
        '
        Me.optR9Vorrang2.BackColor = System.Drawing.Color.Transparent
        Me.optR9Vorrang2.Image = CType(resources.GetObject("optR9Vorrang2.Image"), System.Drawing.Image)
        Me.optR9Vorrang2.Location = New System.Drawing.Point(62, 4)
        Me.optR9Vorrang2.Name = "optR9Vorrang2"
        Me.optR9Vorrang2.Size = New System.Drawing.Size(35, 20)
        Me.optR9Vorrang2.TabIndex = 1
        Me.optR9Vorrang2.UseVisualStyleBackColor = False
        '
        'optR9Vorrang1
        '
        Me.optR9Vorrang1.BackColor = System.Drawing.Color.Transparent
        Me.optR9Vorrang1.Image = CType(resources.GetObject("optR9Vorrang1.Image"), System.Drawing.Image)
        Me.optR9Vorrang1.Location = New System.Drawing.Point(8, 4)
        Me.optR9Vorrang1.Name = "optR9Vorrang1"
        Me.optR9Vorrang1.Size = New System.Drawing.Size(48, 20)
        Me.optR9Vorrang1.TabIndex = 0
        Me.optR9Vorrang1.UseVisualStyleBackColor = False
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(379, 137)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(40, 16)
        Me.Label114.TabIndex = 315
        Me.Label114.Text = "[km/h]"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkR1Aufweitung
        '
        Me.chkR1Aufweitung.BackColor = System.Drawing.Color.Transparent
        Me.chkR1Aufweitung.Location = New System.Drawing.Point(187, 214)
        Me.chkR1Aufweitung.Name = "chkR1Aufweitung"
        Me.chkR1Aufweitung.Size = New System.Drawing.Size(16, 16)
        Me.chkR1Aufweitung.TabIndex = 10
        Me.chkR1Aufweitung.UseVisualStyleBackColor = False
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(306, 134)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(8, 16)
        Me.Label115.TabIndex = 317
        Me.Label115.Text = "="
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label151.Location = New System.Drawing.Point(285, 184)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(14, 10)
        Me.Label151.TabIndex = 330
        Me.Label151.Text = "AL"
        '
        'lblR8Geometrie
        '
        Me.lblR8Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR8Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR8Geometrie.Location = New System.Drawing.Point(19, 382)
        Me.lblR8Geometrie.Name = "lblR8Geometrie"
        Me.lblR8Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR8Geometrie.TabIndex = 156
        Me.lblR8Geometrie.Text = "Relation 08:"
        Me.lblR8Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkR9Aufweitung
        '
        Me.chkR9Aufweitung.BackColor = System.Drawing.Color.Transparent
        Me.chkR9Aufweitung.Location = New System.Drawing.Point(187, 406)
        Me.chkR9Aufweitung.Name = "chkR9Aufweitung"
        Me.chkR9Aufweitung.Size = New System.Drawing.Size(16, 16)
        Me.chkR9Aufweitung.TabIndex = 25
        Me.chkR9Aufweitung.UseVisualStyleBackColor = False
        '
        'lblR5Geometrie
        '
        Me.lblR5Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR5Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR5Geometrie.Location = New System.Drawing.Point(19, 310)
        Me.lblR5Geometrie.Name = "lblR5Geometrie"
        Me.lblR5Geometrie.Size = New System.Drawing.Size(96, 16)
        Me.lblR5Geometrie.TabIndex = 153
        Me.lblR5Geometrie.Text = "Relation 05:"
        Me.lblR5Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbR3Vorrang
        '
        Me.gbR3Vorrang.BackColor = System.Drawing.Color.Transparent
        Me.gbR3Vorrang.Controls.Add(Me.optR3Vorrang2)
        Me.gbR3Vorrang.Controls.Add(Me.optR3Vorrang1)
        Me.gbR3Vorrang.Location = New System.Drawing.Point(371, 255)
        Me.gbR3Vorrang.Name = "gbR3Vorrang"
        Me.gbR3Vorrang.Size = New System.Drawing.Size(104, 24)
        Me.gbR3Vorrang.TabIndex = 16
        Me.gbR3Vorrang.TabStop = False
        '
        'optR3Vorrang2
        '
        Me.optR3Vorrang2.BackColor = System.Drawing.Color.Transparent
        Me.optR3Vorrang2.Image = CType(resources.GetObject("optR3Vorrang2.Image"), System.Drawing.Image)
        Me.optR3Vorrang2.Location = New System.Drawing.Point(62, 4)
        Me.optR3Vorrang2.Name = "optR3Vorrang2"
        Me.optR3Vorrang2.Size = New System.Drawing.Size(35, 20)
        Me.optR3Vorrang2.TabIndex = 1
        Me.optR3Vorrang2.UseVisualStyleBackColor = False
        '
        'optR3Vorrang1
        '
        Me.optR3Vorrang1.BackColor = System.Drawing.Color.Transparent
        Me.optR3Vorrang1.Image = CType(resources.GetObject("optR3Vorrang1.Image"), System.Drawing.Image)
        Me.optR3Vorrang1.Location = New System.Drawing.Point(8, 4)
        Me.optR3Vorrang1.Name = "optR3Vorrang1"
        Me.optR3Vorrang1.Size = New System.Drawing.Size(48, 20)
        Me.optR3Vorrang1.TabIndex = 0
        Me.optR3Vorrang1.UseVisualStyleBackColor = False
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(19, 137)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(280, 16)
        Me.Label113.TabIndex = 314
        Me.Label113.Text = "Projektierungsgeschwindigkeit übergeordnete Straße:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR7Plaetze
        '
        Me.txtR7Plaetze.BackColor = System.Drawing.Color.White
        Me.txtR7Plaetze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7Plaetze.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7Plaetze.Location = New System.Drawing.Point(251, 358)
        Me.txtR7Plaetze.MaxLength = 100
        Me.txtR7Plaetze.Name = "txtR7Plaetze"
        Me.txtR7Plaetze.Size = New System.Drawing.Size(40, 20)
        Me.txtR7Plaetze.TabIndex = 22
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
