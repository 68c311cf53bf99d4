Partial Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("butDetail")
        Dim CalculatorButton1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton = New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton(15)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Align")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKreisEingabe))
        Dim UltraTab31 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab35 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab36 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab38 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab33 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab34 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab37 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.picKreis3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.dgBemessungDetail = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.gbFahrzeugeingabe = New System.Windows.Forms.GroupBox()
        Me.optFahrzeugeingabe2 = New System.Windows.Forms.RadioButton()
        Me.optFahrzeugeingabe1 = New System.Windows.Forms.RadioButton()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.picKreis2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.dgBemessungGesamt = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.panBemGesamtTop = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.tabGeometrie = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.dgListe = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txiInput = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.picKreis = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.chkSupportThemes = New System.Windows.Forms.CheckBox()
        Me.lblDisplayStyle = New System.Windows.Forms.Label()
        Me.cboDisplayStyle = New System.Windows.Forms.ComboBox()
        Me.ultraCalculatorDropDown1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.cmbAnzahlRelationen = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.tabVorgaben = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butStandard = New Infragistics.Win.Misc.UltraButton()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtFahrzeug = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtLKWlang = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtLKW = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtPKW = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtMotorrad = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txtFahrrad = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtQNull = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtMueNull = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtWartezeit = New System.Windows.Forms.TextBox()
        Me.tabVerkehrsstroeme = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tabDetailBemessung = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.panBemessungTop = New Infragistics.Win.Misc.UltraPanel()
        Me.tabEinzelstroeme = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.dgErgebnis2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.picLegende = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.dgErgebnis = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.panErgebnisseTop = New Infragistics.Win.Misc.UltraPanel()
        Me.tabZusammenfassung = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.dgTest = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraPanel5 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdTest = New Infragistics.Win.Misc.UltraButton()
        Me.txtRelation = New System.Windows.Forms.TextBox()
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.frmKreisEingabe_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.tabEingabe = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.panTop = New Infragistics.Win.Misc.UltraPanel()
        Me.butDrucken = New Infragistics.Win.Misc.UltraButton()
        Me.butSchreiben = New Infragistics.Win.Misc.UltraButton()
        Me.butBeenden = New Infragistics.Win.Misc.UltraButton()
        Me.lblDatengrundlage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDatengrundlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKnotenpunkt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKnotenpunkt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.timStart = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgBemessungDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.gbFahrzeugeingabe.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.dgBemessungGesamt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBemGesamtTop.ClientArea.SuspendLayout()
        Me.panBemGesamtTop.SuspendLayout()
        Me.tabGeometrie.SuspendLayout()
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txiInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        CType(Me.cmbAnzahlRelationen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVorgaben.SuspendLayout()
        Me.tabVerkehrsstroeme.SuspendLayout()
        CType(Me.tabDetailBemessung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDetailBemessung.SuspendLayout()
        Me.panBemessungTop.SuspendLayout()
        Me.tabEinzelstroeme.SuspendLayout()
        CType(Me.dgErgebnis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgErgebnis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panErgebnisseTop.SuspendLayout()
        Me.tabZusammenfassung.SuspendLayout()
        CType(Me.dgTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel5.ClientArea.SuspendLayout()
        Me.UltraPanel5.SuspendLayout()
        Me.frmKreisEingabe_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmKreisEingabe_Fill_Panel.SuspendLayout()
        CType(Me.tabEingabe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEingabe.SuspendLayout()
        Me.panTop.ClientArea.SuspendLayout()
        Me.panTop.SuspendLayout()
        CType(Me.txtDatengrundlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKnotenpunkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.picKreis3)
        Me.UltraTabPageControl2.Controls.Add(Me.dgBemessungDetail)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(955, 531)
        '
        'picKreis3
        '
        Appearance84.BackColor = System.Drawing.Color.Transparent
        Appearance84.BackColor2 = System.Drawing.Color.Transparent
        Appearance84.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance84.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance84.BorderColor = System.Drawing.Color.Transparent
        Appearance84.BorderColor2 = System.Drawing.Color.Transparent
        Appearance84.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.picKreis3.Appearance = Appearance84
        Me.picKreis3.BackColor = System.Drawing.Color.Transparent
        Me.picKreis3.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKreis3.Location = New System.Drawing.Point(645, 100)
        Me.picKreis3.Name = "picKreis3"
        Me.picKreis3.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.picKreis3.Size = New System.Drawing.Size(300, 300)
        Me.picKreis3.TabIndex = 350
        Me.picKreis3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dgBemessungDetail
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BackColor2 = System.Drawing.Color.Transparent
        Appearance16.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance16.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor2 = System.Drawing.Color.Transparent
        Appearance16.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgBemessungDetail.DisplayLayout.Appearance = Appearance16
        Me.dgBemessungDetail.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgBemessungDetail.Location = New System.Drawing.Point(0, 87)
        Me.dgBemessungDetail.Name = "dgBemessungDetail"
        Me.dgBemessungDetail.Size = New System.Drawing.Size(605, 444)
        Me.dgBemessungDetail.TabIndex = 13
        Me.dgBemessungDetail.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraPanel1
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Appearance88.BackColor2 = System.Drawing.Color.Transparent
        Appearance88.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance88.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance88.BorderColor = System.Drawing.Color.Transparent
        Appearance88.BorderColor2 = System.Drawing.Color.Transparent
        Appearance88.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.UltraPanel1.Appearance = Appearance88
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.gbFahrzeugeingabe)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(955, 87)
        Me.UltraPanel1.TabIndex = 12
        '
        'gbFahrzeugeingabe
        '
        Me.gbFahrzeugeingabe.Controls.Add(Me.optFahrzeugeingabe2)
        Me.gbFahrzeugeingabe.Controls.Add(Me.optFahrzeugeingabe1)
        Me.gbFahrzeugeingabe.Location = New System.Drawing.Point(11, 8)
        Me.gbFahrzeugeingabe.Name = "gbFahrzeugeingabe"
        Me.gbFahrzeugeingabe.Size = New System.Drawing.Size(328, 72)
        Me.gbFahrzeugeingabe.TabIndex = 1
        Me.gbFahrzeugeingabe.TabStop = False
        Me.gbFahrzeugeingabe.Text = "Eingabemodus"
        '
        'optFahrzeugeingabe2
        '
        Me.optFahrzeugeingabe2.BackColor = System.Drawing.Color.Transparent
        Me.optFahrzeugeingabe2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFahrzeugeingabe2.Location = New System.Drawing.Point(16, 42)
        Me.optFahrzeugeingabe2.Name = "optFahrzeugeingabe2"
        Me.optFahrzeugeingabe2.Size = New System.Drawing.Size(296, 24)
        Me.optFahrzeugeingabe2.TabIndex = 1
        Me.optFahrzeugeingabe2.Text = "Anzahl der Fahrzeuge pauschal"
        Me.optFahrzeugeingabe2.UseVisualStyleBackColor = False
        '
        'optFahrzeugeingabe1
        '
        Me.optFahrzeugeingabe1.BackColor = System.Drawing.Color.Transparent
        Me.optFahrzeugeingabe1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFahrzeugeingabe1.Location = New System.Drawing.Point(16, 14)
        Me.optFahrzeugeingabe1.Name = "optFahrzeugeingabe1"
        Me.optFahrzeugeingabe1.Size = New System.Drawing.Size(296, 24)
        Me.optFahrzeugeingabe1.TabIndex = 0
        Me.optFahrzeugeingabe1.Text = "Anzahl der Fahrzeuge nach Fahrzeugarten getrennt"
        Me.optFahrzeugeingabe1.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.picKreis2)
        Me.UltraTabPageControl1.Controls.Add(Me.dgBemessungGesamt)
        Me.UltraTabPageControl1.Controls.Add(Me.panBemGesamtTop)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(955, 531)
        '
        'picKreis2
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.BackColor2 = System.Drawing.Color.Transparent
        Appearance85.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance85.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Appearance85.BorderColor2 = System.Drawing.Color.Transparent
        Appearance85.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.picKreis2.Appearance = Appearance85
        Me.picKreis2.BackColor = System.Drawing.Color.Transparent
        Me.picKreis2.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKreis2.Location = New System.Drawing.Point(645, 100)
        Me.picKreis2.Name = "picKreis2"
        Me.picKreis2.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.picKreis2.Size = New System.Drawing.Size(300, 300)
        Me.picKreis2.TabIndex = 351
        Me.picKreis2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dgBemessungGesamt
        '
        Appearance87.BackColor = System.Drawing.Color.Transparent
        Appearance87.BackColor2 = System.Drawing.Color.Transparent
        Appearance87.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance87.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance87.BorderColor = System.Drawing.Color.Transparent
        Appearance87.BorderColor2 = System.Drawing.Color.Transparent
        Appearance87.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgBemessungGesamt.DisplayLayout.Appearance = Appearance87
        Me.dgBemessungGesamt.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgBemessungGesamt.Location = New System.Drawing.Point(0, 33)
        Me.dgBemessungGesamt.Name = "dgBemessungGesamt"
        Me.dgBemessungGesamt.Size = New System.Drawing.Size(520, 498)
        Me.dgBemessungGesamt.TabIndex = 14
        Me.dgBemessungGesamt.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'panBemGesamtTop
        '
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Appearance89.BackColor2 = System.Drawing.Color.Transparent
        Appearance89.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance89.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance89.BorderColor = System.Drawing.Color.Transparent
        Appearance89.BorderColor2 = System.Drawing.Color.Transparent
        Appearance89.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.panBemGesamtTop.Appearance = Appearance89
        '
        'panBemGesamtTop.ClientArea
        '
        Me.panBemGesamtTop.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.panBemGesamtTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panBemGesamtTop.Location = New System.Drawing.Point(0, 0)
        Me.panBemGesamtTop.Name = "panBemGesamtTop"
        Me.panBemGesamtTop.Size = New System.Drawing.Size(955, 33)
        Me.panBemGesamtTop.TabIndex = 12
        '
        'UltraLabel2
        '
        Appearance90.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance90
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(7, 10)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(265, 14)
        Me.UltraLabel2.TabIndex = 198
        Me.UltraLabel2.Text = "Bemessungsverkehrsstärken [Fz/h] von Arm zu Arm"
        '
        'tabGeometrie
        '
        Me.tabGeometrie.Controls.Add(Me.dgListe)
        Me.tabGeometrie.Controls.Add(Me.txiInput)
        Me.tabGeometrie.Controls.Add(Me.picKreis)
        Me.tabGeometrie.Controls.Add(Me.chkSupportThemes)
        Me.tabGeometrie.Controls.Add(Me.lblDisplayStyle)
        Me.tabGeometrie.Controls.Add(Me.cboDisplayStyle)
        Me.tabGeometrie.Controls.Add(Me.ultraCalculatorDropDown1)
        Me.tabGeometrie.Controls.Add(Me.ultraComboEditor1)
        Me.tabGeometrie.Controls.Add(Me.ultraCurrencyEditor1)
        Me.tabGeometrie.Controls.Add(Me.ultraDateTimeEditor1)
        Me.tabGeometrie.Controls.Add(Me.ultraOptionSet1)
        Me.tabGeometrie.Controls.Add(Me.ultraTextEditor1)
        Me.tabGeometrie.Controls.Add(Me.ultraNumericEditor1)
        Me.tabGeometrie.Controls.Add(Me.UltraPanel4)
        Me.tabGeometrie.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabGeometrie.Name = "tabGeometrie"
        Me.tabGeometrie.Size = New System.Drawing.Size(957, 574)
        '
        'dgListe
        '
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Appearance91.BackColor2 = System.Drawing.Color.Transparent
        Appearance91.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance91.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance91.BorderColor = System.Drawing.Color.Transparent
        Appearance91.BorderColor2 = System.Drawing.Color.Transparent
        Appearance91.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgListe.DisplayLayout.Appearance = Appearance91
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BackColor2 = System.Drawing.Color.Transparent
        Appearance18.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Appearance18.BorderColor2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgListe.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.dgListe.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgListe.Location = New System.Drawing.Point(0, 45)
        Me.dgListe.Name = "dgListe"
        Me.dgListe.Size = New System.Drawing.Size(448, 529)
        Me.dgListe.TabIndex = 336
        Me.dgListe.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'txiInput
        '
        Me.txiInput.Location = New System.Drawing.Point(304, 284)
        Me.txiInput.MaskInput = "nnnnn"
        Me.txiInput.MaxValue = 99999
        Me.txiInput.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txiInput.Name = "txiInput"
        Me.txiInput.Nullable = True
        Me.txiInput.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txiInput.Size = New System.Drawing.Size(75, 21)
        Me.txiInput.TabIndex = 350
        '
        'picKreis
        '
        Appearance92.BackColor = System.Drawing.Color.Transparent
        Appearance92.BackColor2 = System.Drawing.Color.Transparent
        Appearance92.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance92.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance92.BorderColor = System.Drawing.Color.Transparent
        Appearance92.BorderColor2 = System.Drawing.Color.Transparent
        Appearance92.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.picKreis.Appearance = Appearance92
        Me.picKreis.BackColor = System.Drawing.Color.Transparent
        Me.picKreis.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKreis.Location = New System.Drawing.Point(646, 142)
        Me.picKreis.Name = "picKreis"
        Me.picKreis.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.picKreis.Size = New System.Drawing.Size(300, 300)
        Me.picKreis.TabIndex = 349
        Me.picKreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSupportThemes
        '
        Me.chkSupportThemes.Location = New System.Drawing.Point(344, 276)
        Me.chkSupportThemes.Name = "chkSupportThemes"
        Me.chkSupportThemes.Size = New System.Drawing.Size(104, 24)
        Me.chkSupportThemes.TabIndex = 346
        Me.chkSupportThemes.Text = "SupportThemes"
        '
        'lblDisplayStyle
        '
        Me.lblDisplayStyle.AutoSize = True
        Me.lblDisplayStyle.Location = New System.Drawing.Point(120, 284)
        Me.lblDisplayStyle.Name = "lblDisplayStyle"
        Me.lblDisplayStyle.Size = New System.Drawing.Size(64, 13)
        Me.lblDisplayStyle.TabIndex = 345
        Me.lblDisplayStyle.Text = "DisplayStyle"
        '
        'cboDisplayStyle
        '
        Me.cboDisplayStyle.Location = New System.Drawing.Point(192, 276)
        Me.cboDisplayStyle.Name = "cboDisplayStyle"
        Me.cboDisplayStyle.Size = New System.Drawing.Size(128, 21)
        Me.cboDisplayStyle.TabIndex = 344
        Me.cboDisplayStyle.Text = "DisplayStyle"
        '
        'ultraCalculatorDropDown1
        '
        CalculatorButton1.Key = "."
        CalculatorButton1.KeyCodeAlternateValue = CType(190, Short)
        CalculatorButton1.KeyCodeValue = CType(110, Short)
        CalculatorButton1.Text = ","
        Me.ultraCalculatorDropDown1.Buttons.AddRange(New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton() {CalculatorButton1})
        Me.ultraCalculatorDropDown1.Location = New System.Drawing.Point(128, 364)
        Me.ultraCalculatorDropDown1.Name = "ultraCalculatorDropDown1"
        Me.ultraCalculatorDropDown1.Size = New System.Drawing.Size(64, 21)
        Me.ultraCalculatorDropDown1.TabIndex = 343
        Me.ultraCalculatorDropDown1.Text = "ultraCalculatorDropDown1"
        '
        'ultraComboEditor1
        '
        Me.ultraComboEditor1.Location = New System.Drawing.Point(248, 340)
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        Me.ultraComboEditor1.Size = New System.Drawing.Size(80, 21)
        Me.ultraComboEditor1.TabIndex = 342
        Me.ultraComboEditor1.Text = "ultraComboEditor1"
        '
        'ultraCurrencyEditor1
        '
        Me.ultraCurrencyEditor1.Location = New System.Drawing.Point(128, 340)
        Me.ultraCurrencyEditor1.MaskInput = ""
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        Me.ultraCurrencyEditor1.Size = New System.Drawing.Size(96, 21)
        Me.ultraCurrencyEditor1.TabIndex = 341
        '
        'ultraDateTimeEditor1
        '
        Me.ultraDateTimeEditor1.Location = New System.Drawing.Point(257, 319)
        Me.ultraDateTimeEditor1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        Me.ultraDateTimeEditor1.Size = New System.Drawing.Size(104, 21)
        Me.ultraDateTimeEditor1.TabIndex = 340
        '
        'ultraOptionSet1
        '
        Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Default Item"
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1})
        Me.ultraOptionSet1.Location = New System.Drawing.Point(240, 316)
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        Me.ultraOptionSet1.Size = New System.Drawing.Size(96, 24)
        Me.ultraOptionSet1.TabIndex = 339
        '
        'ultraTextEditor1
        '
        Appearance14.BackColor = System.Drawing.Color.Lime
        Appearance14.BackColor2 = System.Drawing.Color.Lime
        Me.ultraTextEditor1.Appearance = Appearance14
        Me.ultraTextEditor1.BackColor = System.Drawing.Color.Lime
        Me.ultraTextEditor1.Location = New System.Drawing.Point(360, 348)
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        Me.ultraTextEditor1.Size = New System.Drawing.Size(88, 21)
        Me.ultraTextEditor1.TabIndex = 338
        Me.ultraTextEditor1.Text = "ultraTextEditor1"
        '
        'ultraNumericEditor1
        '
        Appearance30.TextHAlignAsString = "Center"
        Me.ultraNumericEditor1.Appearance = Appearance30
        Me.ultraNumericEditor1.Location = New System.Drawing.Point(128, 316)
        Me.ultraNumericEditor1.MaskInput = "nnnnn"
        Me.ultraNumericEditor1.MaxValue = 99999
        Me.ultraNumericEditor1.MinValue = 0
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        Me.ultraNumericEditor1.Nullable = True
        Me.ultraNumericEditor1.NullText = "k. Eingabe"
        Me.ultraNumericEditor1.Size = New System.Drawing.Size(96, 21)
        Me.ultraNumericEditor1.TabIndex = 337
        '
        'UltraPanel4
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.BackColor2 = System.Drawing.Color.Transparent
        Appearance25.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance25.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.BorderColor2 = System.Drawing.Color.Transparent
        Appearance25.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.UltraPanel4.Appearance = Appearance25
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmbAnzahlRelationen)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(957, 45)
        Me.UltraPanel4.TabIndex = 347
        '
        'cmbAnzahlRelationen
        '
        Me.cmbAnzahlRelationen.LimitToList = True
        Me.cmbAnzahlRelationen.Location = New System.Drawing.Point(157, 12)
        Me.cmbAnzahlRelationen.Name = "cmbAnzahlRelationen"
        Me.cmbAnzahlRelationen.Size = New System.Drawing.Size(47, 21)
        Me.cmbAnzahlRelationen.TabIndex = 333
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(140, 14)
        Me.UltraLabel1.TabIndex = 335
        Me.UltraLabel1.Text = "Anzahl Kreisverkehrsarme:"
        '
        'tabVorgaben
        '
        Me.tabVorgaben.Controls.Add(Me.Label2)
        Me.tabVorgaben.Controls.Add(Me.Label1)
        Me.tabVorgaben.Controls.Add(Me.butStandard)
        Me.tabVorgaben.Controls.Add(Me.Label87)
        Me.tabVorgaben.Controls.Add(Me.Label89)
        Me.tabVorgaben.Controls.Add(Me.txtFahrzeug)
        Me.tabVorgaben.Controls.Add(Me.Label90)
        Me.tabVorgaben.Controls.Add(Me.txtLKWlang)
        Me.tabVorgaben.Controls.Add(Me.Label91)
        Me.tabVorgaben.Controls.Add(Me.txtLKW)
        Me.tabVorgaben.Controls.Add(Me.Label92)
        Me.tabVorgaben.Controls.Add(Me.txtPKW)
        Me.tabVorgaben.Controls.Add(Me.Label93)
        Me.tabVorgaben.Controls.Add(Me.txtMotorrad)
        Me.tabVorgaben.Controls.Add(Me.Label94)
        Me.tabVorgaben.Controls.Add(Me.Label95)
        Me.tabVorgaben.Controls.Add(Me.txtFahrrad)
        Me.tabVorgaben.Controls.Add(Me.Label71)
        Me.tabVorgaben.Controls.Add(Me.Label72)
        Me.tabVorgaben.Controls.Add(Me.Label73)
        Me.tabVorgaben.Controls.Add(Me.Label74)
        Me.tabVorgaben.Controls.Add(Me.Label75)
        Me.tabVorgaben.Controls.Add(Me.Label76)
        Me.tabVorgaben.Controls.Add(Me.Label77)
        Me.tabVorgaben.Controls.Add(Me.Label78)
        Me.tabVorgaben.Controls.Add(Me.Label79)
        Me.tabVorgaben.Controls.Add(Me.txtQNull)
        Me.tabVorgaben.Controls.Add(Me.Label80)
        Me.tabVorgaben.Controls.Add(Me.txtMueNull)
        Me.tabVorgaben.Controls.Add(Me.Label81)
        Me.tabVorgaben.Controls.Add(Me.Label82)
        Me.tabVorgaben.Controls.Add(Me.txtWartezeit)
        Me.tabVorgaben.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabVorgaben.Name = "tabVorgaben"
        Me.tabVorgaben.Size = New System.Drawing.Size(957, 574)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 16)
        Me.Label2.TabIndex = 288
        Me.Label2.Text = "Anzahl der Fahrzeuge pauschal"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 16)
        Me.Label1.TabIndex = 287
        Me.Label1.Text = "Anzahl der Fahrzeuge nach Fahrzeugarten getrennt"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butStandard
        '
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.butStandard.Appearance = Appearance17
        Me.butStandard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.butStandard.ImageSize = New System.Drawing.Size(24, 24)
        Me.butStandard.Location = New System.Drawing.Point(377, 197)
        Me.butStandard.Name = "butStandard"
        Me.butStandard.ShowFocusRect = False
        Me.butStandard.Size = New System.Drawing.Size(104, 40)
        Me.butStandard.TabIndex = 0
        Me.butStandard.Text = "Standard einlesen"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(21, 222)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(168, 16)
        Me.Label87.TabIndex = 286
        Me.Label87.Text = "1 Fahrzeug"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(237, 17)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 16)
        Me.Label89.TabIndex = 284
        Me.Label89.Text = "PKW-E"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFahrzeug
        '
        Me.txtFahrzeug.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtFahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFahrzeug.Location = New System.Drawing.Point(237, 217)
        Me.txtFahrzeug.MaxLength = 100
        Me.txtFahrzeug.Name = "txtFahrzeug"
        Me.txtFahrzeug.ReadOnly = True
        Me.txtFahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtFahrzeug.TabIndex = 277
        Me.txtFahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(21, 158)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(200, 32)
        Me.Label90.TabIndex = 283
        Me.Label90.Text = "1 LKW mit Anhänger, Sattelschlepper," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Gelenkbus oder Traktor mit " & _
            "Anhänger"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLKWlang
        '
        Me.txtLKWlang.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtLKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLKWlang.Location = New System.Drawing.Point(237, 161)
        Me.txtLKWlang.MaxLength = 100
        Me.txtLKWlang.Name = "txtLKWlang"
        Me.txtLKWlang.ReadOnly = True
        Me.txtLKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtLKWlang.TabIndex = 276
        Me.txtLKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(21, 137)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(168, 16)
        Me.Label91.TabIndex = 282
        Me.Label91.Text = "1 LKW, Bus oder Traktor"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLKW
        '
        Me.txtLKW.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtLKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLKW.Location = New System.Drawing.Point(237, 137)
        Me.txtLKW.MaxLength = 100
        Me.txtLKW.Name = "txtLKW"
        Me.txtLKW.ReadOnly = True
        Me.txtLKW.Size = New System.Drawing.Size(48, 20)
        Me.txtLKW.TabIndex = 275
        Me.txtLKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(21, 113)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(168, 16)
        Me.Label92.TabIndex = 281
        Me.Label92.Text = "1 PKW"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPKW
        '
        Me.txtPKW.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtPKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKW.Location = New System.Drawing.Point(237, 113)
        Me.txtPKW.MaxLength = 100
        Me.txtPKW.Name = "txtPKW"
        Me.txtPKW.ReadOnly = True
        Me.txtPKW.Size = New System.Drawing.Size(48, 20)
        Me.txtPKW.TabIndex = 274
        Me.txtPKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(21, 89)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(168, 16)
        Me.Label93.TabIndex = 280
        Me.Label93.Text = "1 einspuriges KFZ"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMotorrad
        '
        Me.txtMotorrad.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtMotorrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotorrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotorrad.Location = New System.Drawing.Point(237, 89)
        Me.txtMotorrad.MaxLength = 100
        Me.txtMotorrad.Name = "txtMotorrad"
        Me.txtMotorrad.ReadOnly = True
        Me.txtMotorrad.Size = New System.Drawing.Size(48, 20)
        Me.txtMotorrad.TabIndex = 273
        Me.txtMotorrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(21, 17)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(152, 16)
        Me.Label94.TabIndex = 279
        Me.Label94.Text = "Fahrzeug"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(21, 65)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(168, 16)
        Me.Label95.TabIndex = 278
        Me.Label95.Text = "1 Fahrrad"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFahrrad
        '
        Me.txtFahrrad.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtFahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFahrrad.Location = New System.Drawing.Point(237, 65)
        Me.txtFahrrad.MaxLength = 100
        Me.txtFahrrad.Name = "txtFahrrad"
        Me.txtFahrrad.ReadOnly = True
        Me.txtFahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtFahrrad.TabIndex = 272
        Me.txtFahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(361, 89)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(8, 16)
        Me.Label71.TabIndex = 265
        Me.Label71.Text = "="
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(361, 65)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(8, 16)
        Me.Label72.TabIndex = 264
        Me.Label72.Text = "="
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(361, 41)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(8, 16)
        Me.Label73.TabIndex = 263
        Me.Label73.Text = "="
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(353, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(8, 16)
        Me.Label74.TabIndex = 262
        Me.Label74.Text = "0"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(353, 97)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(8, 16)
        Me.Label75.TabIndex = 261
        Me.Label75.Text = "0"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(433, 89)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, 16)
        Me.Label76.TabIndex = 260
        Me.Label76.Text = "*q [Fz/s]"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(433, 65)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(48, 16)
        Me.Label77.TabIndex = 259
        Me.Label77.Text = "*µ [Fz/s]"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(433, 41)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(48, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "    [s]"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(345, 89)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(8, 16)
        Me.Label79.TabIndex = 257
        Me.Label79.Text = "q"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQNull
        '
        Me.txtQNull.BackColor = System.Drawing.Color.White
        Me.txtQNull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQNull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQNull.Location = New System.Drawing.Point(377, 89)
        Me.txtQNull.MaxLength = 100
        Me.txtQNull.Name = "txtQNull"
        Me.txtQNull.Size = New System.Drawing.Size(48, 20)
        Me.txtQNull.TabIndex = 253
        Me.txtQNull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(345, 65)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(8, 16)
        Me.Label80.TabIndex = 256
        Me.Label80.Text = "µ"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMueNull
        '
        Me.txtMueNull.BackColor = System.Drawing.Color.White
        Me.txtMueNull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMueNull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMueNull.Location = New System.Drawing.Point(377, 65)
        Me.txtMueNull.MaxLength = 100
        Me.txtMueNull.Name = "txtMueNull"
        Me.txtMueNull.Size = New System.Drawing.Size(48, 20)
        Me.txtMueNull.TabIndex = 252
        Me.txtMueNull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(345, 17)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(152, 16)
        Me.Label81.TabIndex = 255
        Me.Label81.Text = "Mittlere Wartezeit"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(345, 41)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(8, 16)
        Me.Label82.TabIndex = 254
        Me.Label82.Text = "T"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWartezeit
        '
        Me.txtWartezeit.BackColor = System.Drawing.Color.White
        Me.txtWartezeit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWartezeit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWartezeit.Location = New System.Drawing.Point(377, 41)
        Me.txtWartezeit.MaxLength = 100
        Me.txtWartezeit.Name = "txtWartezeit"
        Me.txtWartezeit.Size = New System.Drawing.Size(48, 20)
        Me.txtWartezeit.TabIndex = 251
        Me.txtWartezeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabVerkehrsstroeme
        '
        Me.tabVerkehrsstroeme.Controls.Add(Me.tabDetailBemessung)
        Me.tabVerkehrsstroeme.Controls.Add(Me.panBemessungTop)
        Me.tabVerkehrsstroeme.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabVerkehrsstroeme.Name = "tabVerkehrsstroeme"
        Me.tabVerkehrsstroeme.Size = New System.Drawing.Size(957, 574)
        '
        'tabDetailBemessung
        '
        Me.tabDetailBemessung.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tabDetailBemessung.Controls.Add(Me.UltraTabPageControl1)
        Me.tabDetailBemessung.Controls.Add(Me.UltraTabPageControl2)
        Me.tabDetailBemessung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDetailBemessung.Location = New System.Drawing.Point(0, 20)
        Me.tabDetailBemessung.Name = "tabDetailBemessung"
        Me.tabDetailBemessung.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tabDetailBemessung.Size = New System.Drawing.Size(957, 554)
        Me.tabDetailBemessung.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.tabDetailBemessung.TabIndex = 12
        UltraTab31.Key = "tabDetailBemessungDetail"
        UltraTab31.TabPage = Me.UltraTabPageControl2
        UltraTab31.Text = "Bemessungverkehrsstärken Detaileingabe"
        UltraTab35.Key = "tabDetailBemessungUeber"
        UltraTab35.TabPage = Me.UltraTabPageControl1
        UltraTab35.Text = "Bemessungsverkehrsstärken Gesamteingabe"
        Me.tabDetailBemessung.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab31, UltraTab35})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(955, 531)
        '
        'panBemessungTop
        '
        Appearance95.BackColor = System.Drawing.Color.Transparent
        Appearance95.BackColor2 = System.Drawing.Color.Transparent
        Appearance95.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance95.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance95.BorderColor = System.Drawing.Color.Transparent
        Appearance95.BorderColor2 = System.Drawing.Color.Transparent
        Appearance95.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.panBemessungTop.Appearance = Appearance95
        Me.panBemessungTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panBemessungTop.Location = New System.Drawing.Point(0, 0)
        Me.panBemessungTop.Name = "panBemessungTop"
        Me.panBemessungTop.Size = New System.Drawing.Size(957, 20)
        Me.panBemessungTop.TabIndex = 11
        '
        'tabEinzelstroeme
        '
        Me.tabEinzelstroeme.Controls.Add(Me.dgErgebnis2)
        Me.tabEinzelstroeme.Controls.Add(Me.picLegende)
        Me.tabEinzelstroeme.Controls.Add(Me.dgErgebnis)
        Me.tabEinzelstroeme.Controls.Add(Me.panErgebnisseTop)
        Me.tabEinzelstroeme.Location = New System.Drawing.Point(1, 22)
        Me.tabEinzelstroeme.Name = "tabEinzelstroeme"
        Me.tabEinzelstroeme.Size = New System.Drawing.Size(957, 574)
        '
        'dgErgebnis2
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColor2 = System.Drawing.Color.Transparent
        Appearance22.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.BorderColor2 = System.Drawing.Color.Transparent
        Appearance22.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgErgebnis2.DisplayLayout.Appearance = Appearance22
        Me.dgErgebnis2.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgErgebnis2.Location = New System.Drawing.Point(0, 180)
        Me.dgErgebnis2.Name = "dgErgebnis2"
        Me.dgErgebnis2.Size = New System.Drawing.Size(957, 160)
        Me.dgErgebnis2.TabIndex = 351
        Me.dgErgebnis2.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'picLegende
        '
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Appearance94.BackColor2 = System.Drawing.Color.Transparent
        Appearance94.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance94.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance94.BorderColor = System.Drawing.Color.Transparent
        Appearance94.BorderColor2 = System.Drawing.Color.Transparent
        Appearance94.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.picLegende.Appearance = Appearance94
        Me.picLegende.BackColor = System.Drawing.Color.Transparent
        Me.picLegende.BorderShadowColor = System.Drawing.Color.Empty
        Me.picLegende.Image = CType(resources.GetObject("picLegende.Image"), Object)
        Me.picLegende.Location = New System.Drawing.Point(16, 347)
        Me.picLegende.Name = "picLegende"
        Me.picLegende.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.picLegende.Size = New System.Drawing.Size(617, 215)
        Me.picLegende.TabIndex = 350
        Me.picLegende.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dgErgebnis
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.BackColor2 = System.Drawing.Color.Transparent
        Appearance93.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance93.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance93.BorderColor = System.Drawing.Color.Transparent
        Appearance93.BorderColor2 = System.Drawing.Color.Transparent
        Appearance93.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.dgErgebnis.DisplayLayout.Appearance = Appearance93
        Me.dgErgebnis.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgErgebnis.Location = New System.Drawing.Point(0, 20)
        Me.dgErgebnis.Name = "dgErgebnis"
        Me.dgErgebnis.Size = New System.Drawing.Size(957, 160)
        Me.dgErgebnis.TabIndex = 15
        Me.dgErgebnis.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'panErgebnisseTop
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackColor2 = System.Drawing.Color.Transparent
        Appearance21.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance21.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.BorderColor2 = System.Drawing.Color.Transparent
        Appearance21.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.panErgebnisseTop.Appearance = Appearance21
        Me.panErgebnisseTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panErgebnisseTop.Location = New System.Drawing.Point(0, 0)
        Me.panErgebnisseTop.Name = "panErgebnisseTop"
        Me.panErgebnisseTop.Size = New System.Drawing.Size(957, 20)
        Me.panErgebnisseTop.TabIndex = 12
        '
        'tabZusammenfassung
        '
        Me.tabZusammenfassung.Controls.Add(Me.dgTest)
        Me.tabZusammenfassung.Controls.Add(Me.UltraPanel5)
        Me.tabZusammenfassung.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabZusammenfassung.Name = "tabZusammenfassung"
        Me.tabZusammenfassung.Size = New System.Drawing.Size(957, 574)
        '
        'dgTest
        '
        Me.dgTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTest.Location = New System.Drawing.Point(0, 46)
        Me.dgTest.Name = "dgTest"
        Me.dgTest.Size = New System.Drawing.Size(957, 528)
        Me.dgTest.TabIndex = 16
        Me.dgTest.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraPanel5.ClientArea
        '
        Me.UltraPanel5.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.cmdTest)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.txtRelation)
        Me.UltraPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel5.Name = "UltraPanel5"
        Me.UltraPanel5.Size = New System.Drawing.Size(957, 46)
        Me.UltraPanel5.TabIndex = 13
        '
        'UltraLabel3
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance28
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(22, 17)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(49, 14)
        Me.UltraLabel3.TabIndex = 396
        Me.UltraLabel3.Text = "Relation:"
        '
        'cmdTest
        '
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.cmdTest.Appearance = Appearance9
        Me.cmdTest.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdTest.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdTest.Location = New System.Drawing.Point(153, 9)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.ShowFocusRect = False
        Me.cmdTest.Size = New System.Drawing.Size(176, 30)
        Me.cmdTest.TabIndex = 395
        Me.cmdTest.TabStop = False
        Me.cmdTest.Text = "Testliste Relationen für Qk"
        '
        'txtRelation
        '
        Me.txtRelation.BackColor = System.Drawing.Color.White
        Me.txtRelation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelation.Location = New System.Drawing.Point(77, 15)
        Me.txtRelation.MaxLength = 100
        Me.txtRelation.Name = "txtRelation"
        Me.txtRelation.Size = New System.Drawing.Size(70, 20)
        Me.txtRelation.TabIndex = 267
        Me.txtRelation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(975, 31)
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 703)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(975, 8)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 672)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(967, 31)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 672)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'frmKreisEingabe_Fill_Panel.ClientArea
        '
        Me.frmKreisEingabe_Fill_Panel.ClientArea.Controls.Add(Me.tabEingabe)
        Me.frmKreisEingabe_Fill_Panel.ClientArea.Controls.Add(Me.panTop)
        Me.frmKreisEingabe_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmKreisEingabe_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmKreisEingabe_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.frmKreisEingabe_Fill_Panel.Name = "frmKreisEingabe_Fill_Panel"
        Me.frmKreisEingabe_Fill_Panel.Size = New System.Drawing.Size(959, 672)
        Me.frmKreisEingabe_Fill_Panel.TabIndex = 8
        '
        'tabEingabe
        '
        Me.tabEingabe.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabEingabe.Controls.Add(Me.tabGeometrie)
        Me.tabEingabe.Controls.Add(Me.tabVorgaben)
        Me.tabEingabe.Controls.Add(Me.tabVerkehrsstroeme)
        Me.tabEingabe.Controls.Add(Me.tabEinzelstroeme)
        Me.tabEingabe.Controls.Add(Me.tabZusammenfassung)
        Me.tabEingabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEingabe.Location = New System.Drawing.Point(0, 75)
        Me.tabEingabe.Name = "tabEingabe"
        Me.tabEingabe.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabEingabe.Size = New System.Drawing.Size(959, 597)
        Me.tabEingabe.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.tabEingabe.TabIndex = 391
        UltraTab38.AllowMoving = Infragistics.Win.DefaultableBoolean.[False]
        UltraTab38.Key = "Geometrie"
        UltraTab38.TabPage = Me.tabGeometrie
        UltraTab38.Tag = "Geometrie"
        UltraTab38.Text = "Lage und Geometrie"
        UltraTab38.ToolTipText = "Lage und Geometrie"
        UltraTab36.Key = "Parameter"
        UltraTab36.TabPage = Me.tabVorgaben
        UltraTab36.Tag = "Parameter"
        UltraTab36.Text = "Parameter"
        UltraTab34.Key = "Verkehrsstroeme"
        UltraTab34.TabPage = Me.tabVerkehrsstroeme
        UltraTab34.Tag = "Verkehrsstroeme"
        UltraTab34.Text = "Bemessungsverkehrsstärken"
        UltraTab33.Key = "Einzelstroeme"
        UltraTab33.TabPage = Me.tabEinzelstroeme
        UltraTab33.Tag = "Einzelstroeme"
        UltraTab33.Text = "Ergebnisse"
        UltraTab37.TabPage = Me.tabZusammenfassung
        UltraTab37.Text = "Zusammenfassung"
        UltraTab37.Visible = False
        Me.tabEingabe.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab38, UltraTab36, UltraTab34, UltraTab33, UltraTab37})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(957, 574)
        '
        'panTop.ClientArea
        '
        Me.panTop.ClientArea.Controls.Add(Me.butDrucken)
        Me.panTop.ClientArea.Controls.Add(Me.butSchreiben)
        Me.panTop.ClientArea.Controls.Add(Me.butBeenden)
        Me.panTop.ClientArea.Controls.Add(Me.lblDatengrundlage)
        Me.panTop.ClientArea.Controls.Add(Me.txtDatengrundlage)
        Me.panTop.ClientArea.Controls.Add(Me.lblKnotenpunkt)
        Me.panTop.ClientArea.Controls.Add(Me.txtKnotenpunkt)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(959, 75)
        Me.panTop.TabIndex = 0
        '
        'butDrucken
        '
        Appearance6.Image = Global.VeldeFen.My.Resources.Resources.butPrinter
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.butDrucken.Appearance = Appearance6
        Me.butDrucken.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.butDrucken.ImageSize = New System.Drawing.Size(24, 24)
        Me.butDrucken.Location = New System.Drawing.Point(640, 14)
        Me.butDrucken.Name = "butDrucken"
        Me.butDrucken.ShowFocusRect = False
        Me.butDrucken.Size = New System.Drawing.Size(104, 40)
        Me.butDrucken.TabIndex = 394
        Me.butDrucken.TabStop = False
        Me.butDrucken.Text = "Drucken"
        '
        'butSchreiben
        '
        Appearance86.Image = Global.VeldeFen.My.Resources.Resources.butSchreiben
        Appearance86.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance86.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance86.TextHAlignAsString = "Left"
        Appearance86.TextVAlignAsString = "Middle"
        Me.butSchreiben.Appearance = Appearance86
        Me.butSchreiben.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.butSchreiben.ImageSize = New System.Drawing.Size(24, 24)
        Me.butSchreiben.Location = New System.Drawing.Point(750, 14)
        Me.butSchreiben.Name = "butSchreiben"
        Me.butSchreiben.ShowFocusRect = False
        Me.butSchreiben.Size = New System.Drawing.Size(104, 40)
        Me.butSchreiben.TabIndex = 396
        Me.butSchreiben.TabStop = False
        Me.butSchreiben.Text = "Speichern"
        '
        'butBeenden
        '
        Appearance19.Image = Global.VeldeFen.My.Resources.Resources.butBeenden
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.butBeenden.Appearance = Appearance19
        Me.butBeenden.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.butBeenden.ImageSize = New System.Drawing.Size(24, 24)
        Me.butBeenden.Location = New System.Drawing.Point(860, 14)
        Me.butBeenden.Name = "butBeenden"
        Me.butBeenden.ShowFocusRect = False
        Me.butBeenden.Size = New System.Drawing.Size(88, 40)
        Me.butBeenden.TabIndex = 397
        Me.butBeenden.TabStop = False
        Me.butBeenden.Text = "Beenden"
        '
        'lblDatengrundlage
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.lblDatengrundlage.Appearance = Appearance4
        Me.lblDatengrundlage.AutoSize = True
        Me.lblDatengrundlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatengrundlage.Location = New System.Drawing.Point(6, 45)
        Me.lblDatengrundlage.Name = "lblDatengrundlage"
        Me.lblDatengrundlage.Size = New System.Drawing.Size(88, 14)
        Me.lblDatengrundlage.TabIndex = 199
        Me.lblDatengrundlage.Text = "Datengrundlage:"
        '
        'txtDatengrundlage
        '
        Me.txtDatengrundlage.Location = New System.Drawing.Point(122, 41)
        Me.txtDatengrundlage.MaxLength = 200
        Me.txtDatengrundlage.Name = "txtDatengrundlage"
        Me.txtDatengrundlage.NullText = "Morgenspitze? Abendspitze? Prognosejahr? zusätzliche Verkehrserreger?"
        Me.txtDatengrundlage.Size = New System.Drawing.Size(512, 21)
        Me.txtDatengrundlage.TabIndex = 198
        '
        'lblKnotenpunkt
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.lblKnotenpunkt.Appearance = Appearance1
        Me.lblKnotenpunkt.AutoSize = True
        Me.lblKnotenpunkt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKnotenpunkt.Location = New System.Drawing.Point(6, 18)
        Me.lblKnotenpunkt.Name = "lblKnotenpunkt"
        Me.lblKnotenpunkt.Size = New System.Drawing.Size(71, 14)
        Me.lblKnotenpunkt.TabIndex = 197
        Me.lblKnotenpunkt.Text = "Knotenpunkt:"
        '
        'txtKnotenpunkt
        '
        Me.txtKnotenpunkt.Location = New System.Drawing.Point(122, 14)
        Me.txtKnotenpunkt.MaxLength = 200
        Me.txtKnotenpunkt.Name = "txtKnotenpunkt"
        Me.txtKnotenpunkt.Size = New System.Drawing.Size(512, 21)
        Me.txtKnotenpunkt.TabIndex = 196
        '
        'MainUltraToolbarsManager
        '
        Me.MainUltraToolbarsManager.DesignerFlags = 1
        Me.MainUltraToolbarsManager.DockWithinContainer = Me
        Me.MainUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.MainUltraToolbarsManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MainUltraToolbarsManager.LockToolbars = True
        Me.MainUltraToolbarsManager.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.MainUltraToolbarsManager.Office2007UICompatibility = False
        Me.MainUltraToolbarsManager.OptionSets.AddRange(New Infragistics.Win.UltraWinToolbars.OptionSet() {OptionSet1})
        Me.MainUltraToolbarsManager.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.None
        Me.MainUltraToolbarsManager.Ribbon.QuickAccessToolbar.Visible = False
        Me.MainUltraToolbarsManager.Ribbon.Visible = True
        Me.MainUltraToolbarsManager.ShowFullMenusDelay = 500
        Me.MainUltraToolbarsManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
        ButtonTool2.SharedPropsInternal.Caption = "butDetail"
        ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.MainUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        Me.MainUltraToolbarsManager.UseLargeImagesOnToolbar = True
        '
        'frmKreisEingabe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(975, 711)
        Me.Controls.Add(Me.frmKreisEingabe_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKreisEingabe"
        Me.Text = "Kreisverkehr"
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgBemessungDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.gbFahrzeugeingabe.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.dgBemessungGesamt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBemGesamtTop.ClientArea.ResumeLayout(False)
        Me.panBemGesamtTop.ClientArea.PerformLayout()
        Me.panBemGesamtTop.ResumeLayout(False)
        Me.tabGeometrie.ResumeLayout(False)
        Me.tabGeometrie.PerformLayout()
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txiInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.PerformLayout()
        Me.UltraPanel4.ResumeLayout(False)
        CType(Me.cmbAnzahlRelationen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVorgaben.ResumeLayout(False)
        Me.tabVorgaben.PerformLayout()
        Me.tabVerkehrsstroeme.ResumeLayout(False)
        CType(Me.tabDetailBemessung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetailBemessung.ResumeLayout(False)
        Me.panBemessungTop.ResumeLayout(False)
        Me.tabEinzelstroeme.ResumeLayout(False)
        CType(Me.dgErgebnis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgErgebnis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panErgebnisseTop.ResumeLayout(False)
        Me.tabZusammenfassung.ResumeLayout(False)
        CType(Me.dgTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel5.ClientArea.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.PerformLayout()
        Me.UltraPanel5.ResumeLayout(False)
        Me.frmKreisEingabe_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmKreisEingabe_Fill_Panel.ResumeLayout(False)
        CType(Me.tabEingabe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEingabe.ResumeLayout(False)
        Me.panTop.ClientArea.ResumeLayout(False)
        Me.panTop.ClientArea.PerformLayout()
        Me.panTop.ResumeLayout(False)
        CType(Me.txtDatengrundlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKnotenpunkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
