Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Win32

''' <summary>
''' The main window's menu jobs behind the licence: the test sets the licence state as the start
''' does (MakeMenu with bolSYSAppLizenzGueltig) and clicks the menu entries as a user would.
''' </summary>
Public Class MenueTests
    Inherits MitHauptfenster

    Public Sub New()
        ' The flag and MakeMenu are set in the constructor, so each test starts with the licensed
        ' menu.
        bolSYSAppLizenzGueltig = True
        Aufrufen(haupt, "MakeMenu", bolSYSAppLizenzGueltig)
    End Sub

    Public Overrides Sub Dispose()
        ' Children are closed with Yes as the answer to any discard question. The flag is reset
        ' before the base clean-up, so the next test class starts unlicensed.
        dlg.MeldungAntwort = DialogResult.Yes
        For Each frm As Form In haupt.MdiChildren
            frm.Close()
        Next
        bolSYSAppLizenzGueltig = False
        MyBase.Dispose()
    End Sub

    ''' <summary>The menu entry of a tool, found by its caption.</summary>
    Private Function Eintrag(ByVal strKey As String) As ToolStripMenuItem
        ' The key is turned into its caption through the toolbar manager. The MainMenuStrip tree
        ' is then searched depth-first with a stack, and the first item with that caption wins.
        Dim strCaption As String = haupt.MainUltraToolbarsManager.Tools(strKey).SharedProps.Caption
        Dim offen As New Stack(Of ToolStripItem)(haupt.MainMenuStrip.Items.Cast(Of ToolStripItem)())
        Do While offen.Count > 0
            Dim item As ToolStripMenuItem = TryCast(offen.Pop(), ToolStripMenuItem)
            ' Separators and other non-menu items are skipped, along with their children.
            If item Is Nothing Then Continue Do
            If item.Text = strCaption Then Return item
            For Each kind As ToolStripItem In item.DropDownItems
                offen.Push(kind)
            Next
        Loop
        ' With no caption match the result is Nothing, and Klicken then throws on it.
        Return Nothing
    End Function

    Private Sub Klicken(ByVal strKey As String)
        Eintrag(strKey).PerformClick()
    End Sub

    <Fact>
    Public Sub NeuOeffnetKreuzungUndKreisverkehrImHauptfenster()
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreuz.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKnotenEingabe)()
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreis.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKreisEingabe)()
        Assert.Equal(2, haupt.MdiChildren.Length)
        Assert.Empty(dlg.Meldungen)
    End Sub

    <Fact>
    Public Sub FensterWerdenAngeordnetUndGeschlossen()
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreuz.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKnotenEingabe)()
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreis.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKreisEingabe)()

        ' The arranging keys have no menu entry; they are raised as ToolClick raises them.
        For Each strKey As String In {"mnuFensterueberlappend", "mnuFensteruntereinander", "mnuFensternebeneinander"}
            For Each frm As Form In haupt.MdiChildren
                frm.WindowState = FormWindowState.Normal
                frm.SetBounds(0, 0, 100, 100)
            Next
            ' ToolClickEventArgs has no public constructor, so it is built by reflection around a
            ' ButtonTool with the key.
            Dim e As ToolClickEventArgs = Activator.CreateInstance(GetType(ToolClickEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {New ButtonTool(strKey)}, Nothing)
            Aufrufen(haupt, "MainUltraToolbarsManager_ToolClick", haupt.MainUltraToolbarsManager, e)
            ' Both children were set to the same bounds, so different bounds show the arrangement
            ' took effect.
            Assert.NotEqual(haupt.MdiChildren(0).Bounds, haupt.MdiChildren(1).Bounds)
        Next

        ' The first child is activated so that Schliessen closes that one.
        haupt.MdiChildren(0).Activate()
        Klicken("mnuDateiSchlieszen")
        Pumpen()
        Assert.Single(haupt.MdiChildren)
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreuz.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKnotenEingabe)()
        Klicken("mnuFensterAlle")
        Pumpen()
        Assert.Empty(haupt.MdiChildren)
    End Sub

    <Fact>
    Public Sub OeffnenZeigtDieDateiImPassendenFormular()
        ' Files of both kinds, saved by the input forms.
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreuz.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKnotenEingabe)()
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreis.PerformClick())
        Klicken("mnuDateiNeu")
        Geladen(Of frmKreisEingabe)()
        Dim strKno As String = Path.Combine(strOrdner, "MenueTest.kno")
        Dim strKnx As String = Path.Combine(strOrdner, "MenueTest.knx")
        Dim kreuzung As frmKnotenEingabe = haupt.MdiChildren.OfType(Of frmKnotenEingabe)().First()
        kreuzung.txtKnotenpunkt.Text = "MenueTest"
        dlg.BeiDatei(strKno)
        kreuzung.butSchreiben.PerformClick()
        Dim kreis As frmKreisEingabe = haupt.MdiChildren.OfType(Of frmKreisEingabe)().First()
        kreis.txtKnotenpunkt.Text = "MenueTest"
        ' The number of arms is set through the private combo field, so the roundabout file has a
        ' valid four-arm layout.
        CType(Feld(kreis, "_cmbAnzahlRelationen"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = 4
        dlg.BeiDatei(strKnx)
        kreis.butSchreiben.PerformClick()
        ' All windows are closed, so each case below starts with no MDI children.
        Klicken("mnuFensterAlle")
        Pumpen()

        Dim faelle As New List(Of Tuple(Of String, String, Type)) From {
            Tuple.Create("mnuDateiOeffnen", strKno, GetType(frmKnotenEingabe)),
            Tuple.Create("mnuDateiOeffnen", strKnx, GetType(frmKreisEingabe)),
            Tuple.Create("mnuDateiKreuzOeffnen", strKno, GetType(frmKnotenEingabe)),
            Tuple.Create("mnuDateiKreisOeffnen", strKnx, GetType(frmKreisEingabe)),
            Tuple.Create("mnuDateiKreuzungAlsKreisOeffnen", strKno, GetType(frmKreisEingabe)),
            Tuple.Create("mnuDateiKreisAlsKreuzungOeffnen", strKnx, GetType(frmKnotenEingabe))}
        For Each fall In faelle
            dlg.BeiDatei(fall.Item2)
            Klicken(fall.Item1)
            ' The test waits for a form of the expected type, no load in progress and the main
            ' window enabled. After that, exactly one child must be open, and its strDatei must
            ' name the opened file.
            Warten(Function() haupt.MdiChildren.Any(Function(f) f.GetType() Is fall.Item3) AndAlso Not bolSYSKnotenGetOpen AndAlso haupt.Enabled)
            Dim frm As Form = haupt.MdiChildren.Single()
            Assert.Equal(fall.Item2, CStr(Feld(frm, "strDatei")))
            ' Yes answers any discard question the close raises.
            dlg.MeldungAntwort = DialogResult.Yes
            frm.Close()
            Pumpen()
        Next
        Assert.Empty(haupt.MdiChildren)
    End Sub

    <Fact>
    Public Sub LizenzOhneGueltigeLizenzVerbirgtAlleLizenziertenDateiEintraege()
        dlg.Bei(Of frmLizenzAssistent)(
            Sub(f)
                ' What Windows raises when the wizard shows (no window manager under Xvfb raises it).
                Aufrufen(f, "frmLizenzAssistent_Activated", f, EventArgs.Empty)
                ' Cancelling the wizard leaves the licence invalid.
                f.butTab1Abbruch.PerformClick()
            End Sub)
        Klicken("mnuDatenLizenzhinzu")
        Assert.False(bolSYSAppLizenzGueltig)
        ' Without a licence, every file entry is hidden except Beenden.
        For Each strKey As String In {"mnuDateiNeu", "mnuDateiOeffnen", "mnuDateiKreuzOeffnen", "mnuDateiKreisOeffnen", "mnuDateiKreuzungAlsKreisOeffnen", "mnuDateiKreisAlsKreuzungOeffnen", "mnuDateiSchlieszen"}
            Assert.False(Eintrag(strKey).Available, strKey)
        Next
        Assert.True(Eintrag("mnuDateiBeenden").Available)
    End Sub

    <Fact>
    Public Sub InfoZeigtDieVersion()
        Dim strVersion As String = Nothing
        dlg.Bei(Of frmInfo)(
            Sub(f)
                ' The text is read inside the handler, before the dialog is closed.
                strVersion = f.lblVersion.Text
                f.butBeenden.PerformClick()
            End Sub)
        Klicken("mnuHelpInfo")
        Assert.Equal("RENBEDOR Knoten V3.1.00", strVersion)
    End Sub

    <Fact>
    Public Sub WeblinksErreichenProcessStart()
        ' Mono 6.8 hands no web address to a browser (Process.Start throws); the call is reached.
        For Each strKey As String In {"mnuRENBEDORHomepage", "mnuRENBEDORNewsletter", "mnuRENBEDORShop", "mnuRENBEDORVeranstaltungen", "mnuRENBEDORPublikationen",
                                      "butRENBEDORStrassenwesen", "butRENBEDOREisenbahnwesen", "butRENBEDORWoerterbuch", "butRENBEDORLeistungsbeschreibungen",
                                      "mnuRENBEDORKontakt", "mnuRENBEDOROrganisation", "butRENBEDORAuthentischeInterpretationen"}
            ' Each entry reaches Process.Start, which throws a Win32Exception here; the stack
            ' trace shows the call came from there.
            Dim ex As Win32Exception = Assert.Throws(Of Win32Exception)(Sub() Klicken(strKey))
            Assert.Contains("System.Diagnostics.Process.Start", ex.StackTrace)
        Next
    End Sub

    <Fact>
    Public Sub AgbWirdMitDemProgrammFuerPdfGeoeffnet()
        Dim strProgramm As String = Path.Combine(strOrdner, "oeffnen.sh")
        ' The script writes its first argument into the file "geoeffnet" in strOrdner.
        File.WriteAllText(strProgramm, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & strOrdner & "/geoeffnet""" & vbLf)
        Shell("chmod +x """ & strProgramm & """", AppWinStyle.Hide, True)
        Dim keyEndung As RegistryKey = Registry.ClassesRoot.CreateSubKey(".pdf")
        ' The current default type of .pdf is kept so it can be restored in Finally.
        Dim strAlterTyp As Object = keyEndung.GetValue(Nothing)
        keyEndung.SetValue("", "VeldeFenTest.pdf")
        ' The open command passes the file path as "%1" to the script.
        Registry.ClassesRoot.CreateSubKey("VeldeFenTest.pdf\shell\open\command").SetValue("", """" & strProgramm & """ ""%1""")
        Try
            Dim strAgb As String = Path.Combine(Path.GetDirectoryName(GetType(frmHaupt).Assembly.Location), "AGB.pdf")
            Assert.True(File.Exists(strAgb))
            Klicken("mnuHilfeAGB")
            ' The script runs in another process, so the test waits until the file exists and is
            ' not empty.
            Warten(Function() File.Exists(strOrdner & "/geoeffnet") AndAlso File.ReadAllText(strOrdner & "/geoeffnet") <> "")
            ' Trim removes the newline that echo appends.
            Assert.Equal(strAgb, File.ReadAllText(strOrdner & "/geoeffnet").Trim())
        Finally
            Registry.ClassesRoot.DeleteSubKeyTree("VeldeFenTest.pdf")
            ' If .pdf had no type before, its key is removed; otherwise the old type is written
            ' back.
            If strAlterTyp Is Nothing Then Registry.ClassesRoot.DeleteSubKeyTree(".pdf") Else keyEndung.SetValue("", strAlterTyp)
        End Try
    End Sub
End Class
