''' <summary>
''' Main MDI window that carries out toolbar commands, runs the licence check at start-up and opens
''' crossing (.kno) or roundabout (.knx) files into maximized child editor windows. The constructor
''' sets the shared main-form reference, the title and a restricted menu, and deletes a leftover
''' update file in the temp folder. Load only starts a timer, whose first tick runs the licence
''' check, may end the application, and then rebuilds the menu from the global validity flag. Every
''' file-open routine follows the same order: file dialog, disable the main form, wait on and then
''' claim a shared busy flag, show a splash, and create the child with the file name and a mode
''' number. Closing the main form saves its settings and ends the whole application.
''' </summary>
Public Class frmHaupt

    ''' <summary>
    ''' Set to True again each time InitializeLizenzen runs.
    ''' </summary>
    Private bolAufbau As Boolean = True
    Private bolDatenlesenNochmals As Boolean
    Private bolStartInhalt As Boolean = False
    Private bolStartLizenzBeendetUpdateDurchfuehren As Boolean = False
    Private bolStartDatenUpdateV1 As Boolean = False
    ''' <summary>
    ''' Set by InitializeLizenzen when start-up must not continue: the licence is still invalid, the
    ''' assistant was closed, or another instance is running. The timer tick reads it right after
    ''' that call and exits the application.
    ''' </summary>
    Private bolStartCloseMe As Boolean = False
    Private bolSucheGeaendert As Boolean
    ''' <summary>
    ''' Makes the start-up sequence in timStart_Tick run only on the first tick, even if a further
    ''' tick is already queued.
    ''' </summary>
    Private bolFirsttime As Boolean = True
    Private strAlterWert As String
    ' Splashscreen Form
    Private aktFRMSplash As frmSplash
    Private strGroupe As String
    ''' <summary>
    ''' Created and filled in InitializeAppStyling; kept as a field so the loaded style library
    ''' lives as long as the form.
    ''' </summary>
    Private _appStylingLibrary As Infragistics.Win.AppStyling.Runtime.ApplicationStyleLibrary = Nothing

    Private WithEvents repInh As C1.C1Report.C1Report

    ''' <summary>
    ''' Dispatches on the tool's key string; a key that has no case here does nothing.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles MainUltraToolbarsManager.ToolClick

        Select Case e.Tool.Key

            Case "mnuDateiNeu"
                Call mnuDateiNeu()
            Case "mnuDateiOeffnen"
                Call mnuDateiOeffnen()
            Case "mnuDateiKreisOeffnen"
                Call mnuDateiKreisOeffnen()
            Case "mnuDateiKreuzOeffnen"
                Call mnuDateiKreuzOeffnen()
            Case "mnuDateiKreuzungAlsKreisOeffnen"
                Call mnuDateiKreuzAlsKreisOeffnen()
            Case "mnuDateiKreisAlsKreuzungOeffnen"
                Call mnuDateiKreisAlsKreuzOeffnen()
            Case "mnuDateiSchlieszen"
                ' With no active child there is nothing to close, so the command ends here.
                If IsNothing(ActiveMdiChild) Then
                    Return
                End If
                If Me.MdiChildren.Length > 0 Then
                    ' Closes the active MDI child form
                    ActiveMdiChild.Close()
                    ' After the close, the loop counts through MdiChildren and selects the one
                    ' whose position equals the count. With three children left, intIM is 3 and
                    ' the third child in collection order gets focus.
                    If Me.MdiChildren.Length > 0 Then
                        Dim intI As Short = 0
                        Dim intIM As Short = CShort(Me.MdiChildren.Length)
                        For Each FRMChild As System.Windows.Forms.Form In Me.MdiChildren
                            intI = intI + 1S
                            If intI = intIM Then
                                FRMChild.Select()
                                Return
                            End If
                        Next
                    End If
                End If
            Case "mnuDateiBeenden"
                If Not IsNothing(aktFRMSplash) Then
                    aktFRMSplash.Close()
                    aktFRMSplash.Dispose()
                End If
                ' DoEvents lets the messages from closing the splash be handled before
                ' Application.Exit ends the message loop.
                Application.DoEvents()
                Application.Exit()
            Case "mnuFensterueberlappend"
                Call LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
            Case "mnuFensteruntereinander"
                Call LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
            Case "mnuFensternebeneinander"
                Call LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
            Case "mnuFensterAlle"
                ' The wait cursor stays on while every child closes. An exception from a child's
                ' Close is caught, and layout is resumed, so the cursor is still reset below.
                Me.Cursor = Cursors.WaitCursor
                Try
                    For Each FRMChild As System.Windows.Forms.Form In Me.MdiChildren
                        FRMChild.Close()
                    Next
                    Me.SuspendLayout()
                    Application.DoEvents()
                Catch ex As Exception
                    Me.ResumeLayout()
                    Application.DoEvents()
                End Try
                Me.Cursor = Cursors.Default
            Case "mnuRENBEDORHomepage"
                ' Process.Start with an address hands it to the shell, which opens it in the
                ' default browser. Each menu key below does the same with its own query parameter.
                Process.Start("http://www.regelwerk.example/")
            Case "mnuRENBEDORNewsletter"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=newsletter")
            Case "mnuRENBEDORShop"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=shop")
            Case "mnuRENBEDORVeranstaltungen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=veranstaltungen")
            Case "mnuRENBEDORPublikationen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=publikationen")
            Case "butRENBEDORStrassenwesen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=rvs")
            Case "butRENBEDOREisenbahnwesen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=rve")
            Case "butRENBEDORWoerterbuch"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=woerterbuch")
            Case "butRENBEDORLeistungsbeschreibungen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=leistung")
            Case "mnuRENBEDORKontakt"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=kontakt")
            Case "mnuRENBEDOROrganisation"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=organisation")
            Case "mnuRENBEDORSuchen"
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=suchen")
            Case "butRENBEDORAuthentischeInterpretationen"
                ' Uses the same address as mnuRENBEDORPublikationen.
                Call Process.Start("http://www.regelwerk.example/default.aspx?loc=publikationen")
            Case "mnuDatenLizenzhinzu"
                Call openLizenzen()
            Case "mnuDatenProxy"
                Call openProxy()
            Case "mnuHilfeAGB"
                Dim strProgrammverzeichnis As String
                ' The terms document must sit next to the executable; if AGB.pdf is not there, the
                ' command does nothing.
                strProgrammverzeichnis = Application.ExecutablePath
                strProgrammverzeichnis = System.IO.Path.GetDirectoryName(strProgrammverzeichnis)
                If System.IO.File.Exists(System.IO.Path.Combine(strProgrammverzeichnis, "AGB.pdf")) Then
                    Call MakeFileOpen(System.IO.Path.Combine(strProgrammverzeichnis, "AGB.pdf"))
                End If
            Case "mnuHilfeHilfe"

            Case "mnuHelpUpdateSuchen"
                ' FormIsLoaded stops a second update window from opening while one is already
                ' open.
                If ( _
                        FormIsLoaded( _
                            "frmKnotenUpdate" _
                            , Me) = False) _
                    Then
                    Dim frmUpdate As New frmKnotenUpdate
                    ' The licence object is only a result carrier. The update form receives this
                    ' reference, and its Status is read after ShowDialog returns to decide what
                    ' happens next.
                    Dim aktLizenzPur As New clsLizenzPur("", "", "", "", "")
                    frmUpdate.aktLizenzPur = aktLizenzPur
                    frmUpdate.MaximizeBox = False
                    frmUpdate.MinimizeBox = False
                    frmUpdate.ShowInTaskbar = True
                    frmUpdate.ControlBox = False
                    frmUpdate.StartPosition = FormStartPosition.CenterScreen
                    frmUpdate.TopMost = True
                    frmUpdate.ShowDialog()
                    frmUpdate.Dispose()
                    ' "Update" starts the downloaded installer from the temp folder and ends this
                    ' application. "Close" and any other status leave the program running
                    ' unchanged.
                    Select Case aktLizenzPur.Status
                        Case "Update"
                            Dim strTempDirectory As String
                            strTempDirectory = System.IO.Path.GetTempPath
                            If System.IO.File.Exists(System.IO.Path.Combine(strTempDirectory, strSYSUpdateDatei)) Then
                                Try
                                    Call System.Diagnostics.Process.Start(System.IO.Path.Combine(strTempDirectory, strSYSUpdateDatei))
                                Catch ex As Exception
                                    Call MessageBox.Show("Die Update-Datei konnte nicht gestartet werden!", "Update-Datei", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' If the installer cannot be started, the method returns so
                                    ' the application keeps running instead of exiting with
                                    ' nothing to replace it.
                                    Return
                                End Try
                                If Not IsNothing(aktFRMSplash) Then
                                    aktFRMSplash.Close()
                                    aktFRMSplash.Dispose()
                                End If
                                Application.DoEvents()
                                ' The application exits only after the installer process has been
                                ' started. This lets the installer replace the program files; the
                                ' constructor deletes the same file on the next start.
                                Application.Exit()
                            Else
                                Call MessageBox.Show("Die Update-Datei konnte nicht gefunden werden!", "Update-Datei", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Case "Close"

                    End Select
                End If
            Case "mnuHelpInfo"
                If ( _
                    FormIsLoaded( _
                            "frmInfo" _
                            , Me) = False) _
                    Then
                    ' Modal, fixed-size info dialog without a control box, centred on the main
                    ' window; it is only created when none is open yet.
                    Dim aktFRMInfo As New frmInfo
                    aktFRMInfo.FormBorderStyle = FormBorderStyle.FixedSingle
                    aktFRMInfo.MaximizeBox = False
                    aktFRMInfo.MinimizeBox = False
                    aktFRMInfo.ShowInTaskbar = False
                    aktFRMInfo.ControlBox = False
                    aktFRMInfo.StartPosition = FormStartPosition.CenterParent
                    aktFRMInfo.ShowDialog()
                    aktFRMInfo.Dispose()
                End If
        End Select


    End Sub

    ''' <summary>
    ''' The work after InitializeComponent sits in a Try with an empty Catch, so a failure in
    ''' settings, menu or styling still leaves a usable form. ResumeLayout runs after the Try either
    ''' way.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.RENBEDORIcon
        Try
            Me.SuspendLayout()
            ' Eine Referenz dieses Formulars setzen
            aktfrmHaupt = Me
            ' Version festlegen
            Me.Text = "RENBEDOR Knoten V " & strSYSVeldeFenVersion
            ' Form-Global-Steuerung Ein
            Call GetFormStart()
            ' Menüpunkte aufbauen
            Call MakeMenu(False)
            Call InitializeUI()
        Catch ex As Exception

        End Try
        Me.ResumeLayout()

        ' alte Setupdateien im Tempverzeichnis löschen
        Dim strTempDirectory As String
        ' Removes an installer left in the temp folder by an earlier update. A failed delete, for
        ' example while the file is locked, is ignored so start-up continues.
        strTempDirectory = System.IO.Path.GetTempPath
        If System.IO.File.Exists(System.IO.Path.Combine(strTempDirectory, strSYSUpdateDatei)) Then
            Try
                System.IO.File.Delete(System.IO.Path.Combine(strTempDirectory, strSYSUpdateDatei))
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub InitializeUI()

        Call InitializeAppStyling()

    End Sub
    ''' <summary>
    ''' Loads a style library embedded as a manifest resource. The Type overload looks the name up
    ''' in the namespace of frmHaupt, so the resource must be embedded under that namespace.
    ''' UpdateStyleManager applies the loaded styles to the controls.
    ''' </summary>
    Private Sub InitializeAppStyling()
        Me._appStylingLibrary = New Infragistics.Win.AppStyling.Runtime.ApplicationStyleLibrary()

        ' The Using block closes the resource stream once Load has read it.
        Using stream As System.IO.Stream = GetType(frmHaupt).Module.Assembly.GetManifestResourceStream(GetType(frmHaupt), "Office2007Black.isl")
            Me._appStylingLibrary.Load(stream)
        End Using

        Me._appStylingLibrary.UpdateStyleManager()
    End Sub

    Private Sub frmHaupt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    ''' <summary>
    ''' Load only enables the timer, so this runs after Load has returned and the window can be
    ''' shown. The timer is stopped at once, and the main form stays disabled while the licence
    ''' check and its dialogs run.
    ''' </summary>
    Private Sub timStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStart.Tick
        If bolFirsttime Then
            bolFirsttime = False
            Call timStart.Stop()
            timStart.Enabled = False
            Me.Enabled = False
            Call Application.DoEvents()
            Call Me.Refresh()
            Call Me.SuspendLayout()
            ' Abfrage der Lizenz bei Programmstart
            Call InitializeLizenzen()
            ' Eine Instant-Close-Anforderung ebenfalls noch klären !!
            If bolStartCloseMe = True Then
                If Not IsNothing(aktFRMSplash) Then
                    aktFRMSplash.Close()
                    aktFRMSplash.Dispose()
                End If
                Call Application.DoEvents()
                Call Application.Exit()
                Exit Sub
            End If

            ' Lizenzstatus aufklären !!
            If _
                FormIsLoaded( _
                        "frmStartLizenz" _
                        , Me) = False _
                Then
                ' Shown modally once per start, and only if no such form is already open.
                Dim frm As System.Windows.Forms.Form = New frmStartLizenz
                frm.FormBorderStyle = FormBorderStyle.FixedSingle
                frm.MaximizeBox = False
                frm.MinimizeBox = False
                frm.ShowInTaskbar = False
                frm.StartPosition = FormStartPosition.CenterParent

                frm.ShowDialog()
                frm.Dispose()
            End If
            ' After all dialogs, the menu follows the current global validity flag, so file
            ' commands appear only with a valid licence.
            Call MakeMenu(bolSYSAppLizenzGueltig)
            Me.Enabled = True
            Me.ResumeLayout()
            Me.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Clears every global licence value, then reloads proxy and registry data, and checks the
    ''' validity flag after those reads. If the licence is still invalid, the licence assistant runs
    ''' in start mode. On "Erfolg" the data is read again and must now be valid. "Close" or any
    ''' other status sets bolStartCloseMe. The caller must check bolStartCloseMe after this returns.
    ''' </summary>
    Private Sub InitializeLizenzen()
        bolAufbau = True
        Application.DoEvents()
        Me.Refresh()
        Application.DoEvents()

        ' Alle Werte löschen
        strSYSAppKunde = ""
        strSYSAppOrt = ""
        strSYSAppLizenzkey = ""
        strSYSAppRegistrierkey = ""
        strSYSAppFreischaltkey = ""
        intSYSAppLizenzart = 0
        intSYSAppIDINTApplication = 0
        intSYSAppLizenznummer = 0
        strSYSAppIDAppLizenzen = ""

        Call GetProxydaten()
        Call RegDatenlesen()
        If bolSYSAppLizenzGueltig = False Then
            Dim aktLizenzPur As clsLizenzPur
            ' The assistant writes its outcome into the shared aktLizenzPur object; the Select
            ' below reads Status from it after ShowDialog returns.
            Dim frmLA As New frmLizenzAssistent
            aktLizenzPur = New clsLizenzPur("", "", "", "", "")
            frmLA.bolStart = True
            frmLA.aktLizenzPur = aktLizenzPur
            frmLA.FormBorderStyle = FormBorderStyle.None
            frmLA.MaximizeBox = False
            frmLA.MinimizeBox = False
            frmLA.ShowInTaskbar = True
            frmLA.ControlBox = False
            frmLA.StartPosition = FormStartPosition.CenterScreen
            frmLA.TopMost = True
            frmLA.ShowDialog(Me)

            Select Case aktLizenzPur.Status
                Case "Erfolg"
                    Call GetProxydaten()
                    ' A second read is needed because success in the assistant alone does not
                    ' count; the stored data must now produce a valid flag.
                    Call RegDatenlesen()
                    If bolSYSAppLizenzGueltig = False Then
                        bolStartCloseMe = True
                        Exit Sub
                    End If
                Case "Close"
                    ' Das Programm gleich beenden
                    bolStartCloseMe = True
                    Exit Sub
                Case Else
                    ' Das Programm gleich beenden
                    bolStartCloseMe = True
                    Exit Sub
            End Select
        End If

        ' Hier die Lizenzgültigkeit prüfen und die anderen Möglichkeiten behandeln:
        If intSYSAppLizenzart <= 2 Then
            ' Hier den Mehrfachstart verhindern !
            If MehrfachStart() = True Then
                MsgBox("Es wird bereits eine Instanz dieses Programmes ausgeführt!", MsgBoxStyle.Critical, Nothing)
                ' Das Programm gleich beenden
                bolStartCloseMe = True
                Exit Sub
            End If
        End If
        ' VB's And does not short-circuit, so GetOSISServer is called even when the licence type
        ' is above 2. This branch hides the file commands and shows an error, but it does not set
        ' bolStartCloseMe, so start-up goes on to the licence status dialog.
        If intSYSAppLizenzart <= 2 And GetOSISServer() = True Then
            ' Hier die Meldung anzeigen, dass bei der Einzelversion kein Server verwendet werden darf !
            If Not IsNothing(aktFRMSplash) Then
                aktFRMSplash.Close()
                aktFRMSplash.Dispose()
            End If
            Call MakeMenu(False)
            Call MessageBox.Show("Die Verwendung des RENBEDOR Knoten Programmes auf einem Server" + vbNewLine + "in Verbindung mit einer Einzelplatzlizenz ist untersagt!", "RENBEDOR Knoten Lizenzverstoß", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub frmHaupt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start-up work is left to the timer tick, so it does not run inside the Load event.
        timStart.Enabled = True
        timStart.Start()
    End Sub

    ''' <summary>
    ''' Saves the form settings, then ends the application unless this close came from
    ''' Application.Exit itself. Exceptions are swallowed so the close is never blocked.
    ''' </summary>
    Private Sub frmHaupt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Setzen der Registry
            Call SetFormStart()
            ' Application.Exit closes this form again, so it is not called a second time from that close.
            If e.CloseReason <> CloseReason.ApplicationExitCall Then
                Application.Exit()
                Application.ExitThread()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmHaupt_ResizeBegin(sender As Object, e As System.EventArgs) Handles Me.ResizeBegin
        ' Layout is suspended for the whole drag and resumed in ResizeEnd, so children are laid
        ' out once instead of on every step.
        Call Me.SuspendLayout()
    End Sub

    Private Sub frmHaupt_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Call Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Picks the child editor from the file extension. For example, "C:\p\plan.kno" gives ".kno",
    ''' then "kno", then "KNO", which opens frmKnotenEingabe; "PLAN.KNX" gives "KNX" and opens
    ''' frmKreisEingabe. An extension that matches neither case creates no child.
    ''' </summary>
    Private Sub mnuDateiOeffnen()

        ' Ablauf beim Öffnen einer Knoten-Datei
        Dim dlg As New OpenFileDialog
        Dim aktFRMKnoteneingabe As frmKnotenEingabe
        Dim aktFRMKreiseingabe As frmKreisEingabe

        dlg.Filter = "Knoten Kreuzung Dateien (*.kno)|*.kno|Knoten Kreisverkehr Dateien (*.knx)|*.knx"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog = DialogResult.OK Then
            Dim strEXTENSION As String
            strEXTENSION = System.IO.Path.GetExtension(dlg.FileName)
            ' Removing the dot and upper-casing makes the match ignore the case of the extension.
            strEXTENSION = UCase(Replace(strEXTENSION, ".", ""))
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.SuspendLayout()
                aktfrmHaupt.Enabled = False
            End If
            ' Pumps messages until the shared busy flag is False, then claims it. Only one open
            ' can then pass this point at a time; the flag is never cleared in this form.
            While bolSYSKnotenGetOpen = True
                Call Application.DoEvents()
            End While
            bolSYSKnotenGetOpen = True
            Call OpenSplashScreenBGW()
            Select Case strEXTENSION
                Case "KNO"
                    aktFRMKnoteneingabe = New frmKnotenEingabe
                    aktFRMKnoteneingabe.bolKnotenAufbau = True
                    ' Mode 2 is used for a plain open. The cross-type imports below use mode 1
                    ' with an import flag.
                    aktFRMKnoteneingabe.intArt = 2
                    aktFRMKnoteneingabe.MdiParent = Me
                    aktFRMKnoteneingabe.StartPosition = FormStartPosition.CenterParent
                    aktFRMKnoteneingabe.WindowState = FormWindowState.Maximized

                    ' The file name is set before Show, so the child has it when its own load
                    ' runs.
                    aktFRMKnoteneingabe.strDatei = dlg.FileName
                    aktFRMKnoteneingabe.Show()
                Case "KNX"
                    aktFRMKreiseingabe = New frmKreisEingabe
                    aktFRMKreiseingabe.bolKnotenAufbau = True
                    aktFRMKreiseingabe.intArt = 2
                    aktFRMKreiseingabe.MdiParent = Me
                    aktFRMKreiseingabe.StartPosition = FormStartPosition.CenterParent
                    aktFRMKreiseingabe.WindowState = FormWindowState.Maximized

                    aktFRMKreiseingabe.strDatei = dlg.FileName
                    aktFRMKreiseingabe.Show()
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Same sequence as mnuDateiOeffnen, limited to crossing files and always opening them in
    ''' frmKnotenEingabe with mode 2.
    ''' </summary>
    Private Sub mnuDateiKreuzOeffnen()

        ' Öffnen einer Knoten Kreuzungs-Datei
        Dim dlg As New OpenFileDialog
        Dim aktFRMKnoteneingabe As frmKnotenEingabe

        dlg.Filter = "Knoten Kreuzung Dateien (*.kno)|*.kno"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog = DialogResult.OK Then
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.SuspendLayout()
                aktfrmHaupt.Enabled = False
            End If
            While bolSYSKnotenGetOpen = True
                Call Application.DoEvents()
            End While
            bolSYSKnotenGetOpen = True
            Call OpenSplashScreenBGW()
            aktFRMKnoteneingabe = New frmKnotenEingabe
            aktFRMKnoteneingabe.bolKnotenAufbau = True
            aktFRMKnoteneingabe.intArt = 2
            aktFRMKnoteneingabe.MdiParent = Me
            aktFRMKnoteneingabe.StartPosition = FormStartPosition.CenterParent
            aktFRMKnoteneingabe.WindowState = FormWindowState.Maximized

            aktFRMKnoteneingabe.strDatei = dlg.FileName
            aktFRMKnoteneingabe.Show()
        End If

    End Sub
    ''' <summary>
    ''' Same sequence as mnuDateiOeffnen, limited to roundabout files and always opening them in
    ''' frmKreisEingabe with mode 2.
    ''' </summary>
    Private Sub mnuDateiKreisOeffnen()

        ' Öffnen einer Knoten Kreisverkehrs-Datei
        Dim dlg As New OpenFileDialog
        Dim aktFRMKreiseingabe As frmKreisEingabe

        dlg.Filter = "Knoten Kreisverkehr Dateien (*.knx)|*.knx"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog = DialogResult.OK Then
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.SuspendLayout()
                aktfrmHaupt.Enabled = False
            End If
            While bolSYSKnotenGetOpen = True
                Call Application.DoEvents()
            End While
            bolSYSKnotenGetOpen = True
            Call OpenSplashScreenBGW()
            aktFRMKreiseingabe = New frmKreisEingabe
            aktFRMKreiseingabe.bolKnotenAufbau = True
            aktFRMKreiseingabe.intArt = 2
            aktFRMKreiseingabe.MdiParent = Me
            aktFRMKreiseingabe.StartPosition = FormStartPosition.CenterParent
            aktFRMKreiseingabe.WindowState = FormWindowState.Maximized

            aktFRMKreiseingabe.strDatei = dlg.FileName
            aktFRMKreiseingabe.Show()
        End If

    End Sub
    ''' <summary>
    ''' Opens a crossing file in the roundabout editor. This is the only path that sets
    ''' bolKreuzungImport, together with mode 1 instead of 2.
    ''' </summary>
    Private Sub mnuDateiKreuzAlsKreisOeffnen()

        'Ablauf beim Öffnen einer Knoten Kreuzungs-Datei
        Dim dlg As New OpenFileDialog
        Dim aktFRMKreiseingabe As frmKreisEingabe

        dlg.Filter = "Knoten Kreuzung Dateien (*.kno)|*.kno"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog = DialogResult.OK Then
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.SuspendLayout()
                aktfrmHaupt.Enabled = False
            End If
            While bolSYSKnotenGetOpen = True
                Call Application.DoEvents()
            End While
            bolSYSKnotenGetOpen = True
            Call OpenSplashScreenBGW()
            aktFRMKreiseingabe = New frmKreisEingabe
            aktFRMKreiseingabe.bolKnotenAufbau = True
            aktFRMKreiseingabe.intArt = 1
            aktFRMKreiseingabe.bolKreuzungImport = True
            aktFRMKreiseingabe.MdiParent = Me
            aktFRMKreiseingabe.StartPosition = FormStartPosition.CenterParent
            aktFRMKreiseingabe.WindowState = FormWindowState.Maximized

            aktFRMKreiseingabe.strDatei = dlg.FileName
            aktFRMKreiseingabe.Show()
        End If

    End Sub

    ''' <summary>
    ''' The reverse of mnuDateiKreuzAlsKreisOeffnen: a roundabout file goes into the crossing editor
    ''' with mode 1 and bolKreisImport set.
    ''' </summary>
    Private Sub mnuDateiKreisAlsKreuzOeffnen()

        'Ablauf beim Öffnen einer Knoten Kreisverkehrs-Datei
        Dim aktFRMKnoteneingabe As frmKnotenEingabe
        Dim dlg As New OpenFileDialog

        dlg.Filter = "Knoten Kreisverkehr Dateien (*.knx)|*.knx"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog = DialogResult.OK Then
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.SuspendLayout()
                aktfrmHaupt.Enabled = False
            End If
            While bolSYSKnotenGetOpen = True
                Call Application.DoEvents()
            End While
            bolSYSKnotenGetOpen = True
            Call OpenSplashScreenBGW()
            aktFRMKnoteneingabe = New frmKnotenEingabe
            aktFRMKnoteneingabe.bolKnotenAufbau = True
            aktFRMKnoteneingabe.intArt = 1
            aktFRMKnoteneingabe.bolKreisImport = True
            aktFRMKnoteneingabe.MdiParent = Me
            aktFRMKnoteneingabe.StartPosition = FormStartPosition.CenterParent
            aktFRMKnoteneingabe.WindowState = FormWindowState.Maximized

            aktFRMKnoteneingabe.strDatei = dlg.FileName
            aktFRMKnoteneingabe.Show()
        End If

    End Sub

    Private Sub mnuDateiNeu()
        ' Makes sure the shared main-form reference is set before the selection dialog opens.
        If IsNothing(aktfrmHaupt) Then
            aktfrmHaupt = Me
        End If
        Dim frm As New frmNeuAuswahl
        frm.FormBorderStyle = FormBorderStyle.FixedDialog
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.ShowInTaskbar = False
        frm.ControlBox = False
        frm.StartPosition = FormStartPosition.CenterParent
        frm.TopMost = True
        ' Owned by the main form and modal, so the main window is blocked until the dialog closes.
        frm.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Opens the configuration dialog modally; nothing is read back from it here.
    ''' </summary>
    Private Sub openProxy()
        Dim frm As New frmOPTKonfiguration
        frm.FormBorderStyle = FormBorderStyle.FixedDialog
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.ShowInTaskbar = False
        frm.ControlBox = False
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Same assistant as at start-up, but with bolLizenzEdit instead of bolStart and a normal
    ''' dialog frame. Afterwards the menu is rebuilt from the global flag, so a validity change made
    ''' in the dialog shows in the menu at once.
    ''' </summary>
    Private Sub openLizenzen()
        Dim aktLizenzPur As clsLizenzPur
        Dim frmLA As New frmLizenzAssistent
        aktLizenzPur = New clsLizenzPur("", "", "", "", "")
        frmLA.aktLizenzPur = aktLizenzPur
        frmLA.bolLizenzEdit = True
        frmLA.FormBorderStyle = FormBorderStyle.FixedDialog
        frmLA.MaximizeBox = False
        frmLA.MinimizeBox = False
        frmLA.ShowInTaskbar = False
        frmLA.ControlBox = False
        frmLA.StartPosition = FormStartPosition.CenterParent
        frmLA.ShowDialog(Me)

        Call MakeMenu(bolSYSAppLizenzGueltig)

    End Sub
    ''' <summary>
    ''' Shows or hides the file commands by tool key; every key must exist in the toolbars manager.
    ''' The file menu itself and the exit command stay visible in both states, so the program can
    ''' always be closed. With False, only those two remain.
    ''' </summary>
    Private Function MakeMenu(ByVal bolLizenzGueltig As Boolean) As Boolean

        If bolLizenzGueltig = True Then
            Me.MainUltraToolbarsManager.Tools("mnuDatei").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiNeu").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiOeffnen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreuzOeffnen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreisOeffnen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreuzungAlsKreisOeffnen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreisAlsKreuzungOeffnen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiSchlieszen").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiBeenden").SharedProps.Visible = True
        Else
            Me.MainUltraToolbarsManager.Tools("mnuDatei").SharedProps.Visible = True
            Me.MainUltraToolbarsManager.Tools("mnuDateiNeu").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiOeffnen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreuzOeffnen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreisOeffnen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreuzungAlsKreisOeffnen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiKreisAlsKreuzungOeffnen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiSchlieszen").SharedProps.Visible = False
            Me.MainUltraToolbarsManager.Tools("mnuDateiBeenden").SharedProps.Visible = True
        End If

    End Function

End Class
