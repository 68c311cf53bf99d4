''' <summary>
''' A two-tab wizard that checks a licence key, looks up its holder through an online licence
''' service, and then activates or deactivates the licence for this machine. The caller assigns
''' aktLizenzPur and bolLizenzEdit before showing the form, and the first Activated event chooses
''' the starting tab. On the key tab, butTab1Weiter validates the key and fills the activation tab.
''' MakeAktivieren or MakeDeAktivieren then calls the service, checks the keys locally and stores
''' them with RegDatenschreiben. If the service cannot be reached, manual buttons let the user
''' create a registration key, pass it on by dialog or clipboard, and type the release key by hand.
''' The outcome goes back to the caller through aktLizenzPur's fields, mainly Status.
''' </summary>
Public Class frmLizenzAssistent
    Public bolStart As Boolean
    ''' <summary>
    ''' Result object owned by the caller. It must be assigned before the form opens, because
    ''' FormClosing and both cancel buttons write to it unconditionally.
    ''' </summary>
    Public aktLizenzPur As clsLizenzPur
    ''' <summary>
    ''' Set by the caller before showing. False opens on the key tab; True reads the stored licence
    ''' and, if it is valid, opens on the activation tab in deactivation mode. It is read only on
    ''' the first Activated event.
    ''' </summary>
    Public bolLizenzEdit As Boolean = False
    Private bolAufbau As Boolean
    ''' <summary>
    ''' Activated fires whenever the form regains focus, for example after the proxy or info dialog
    ''' closes. This flag limits the tab setup and the clearing of fields to the first activation.
    ''' </summary>
    Private bolFirstTime As Boolean = True
    'Manuelle Aktivierung
    Private bolManuelleAktivierung As Boolean = False
    ''' <summary>
    ''' Set only when a valid stored licence is being edited. It relabels butTab2Aktivieren and
    ''' routes its click to MakeDeAktivieren instead of MakeAktivieren.
    ''' </summary>
    Private bolDeAktivierung As Boolean = False


    Public Sub New()
        MyBase.New()
        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    Private Sub frmLizenzAssistent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If bolFirstTime = True Then
            bolFirstTime = False
            If bolLizenzEdit = False Then
                Me.tabGesamt.Tabs("Lizenzkey").Visible = True
                Me.tabGesamt.Tabs("Lizenzkey").Enabled = True

                Me.tabGesamt.Tabs("Aktivierung").Visible = False
                Me.tabGesamt.Tabs("Aktivierung").Enabled = False

                Me.butTab2Abbruch.Visible = False

                Me.txtTab1Lizenzkey.Focus()
            Else
                '12.03.12.001
                RegDatenlesen()
                ' The validity flag is read after RegDatenlesen has run, so the choice of tab uses
                ' the freshly read stored data.
                If bolSYSAppLizenzGueltig = True Then
                    Me.tabGesamt.Tabs("Lizenzkey").Visible = False
                    Me.tabGesamt.Tabs("Lizenzkey").Enabled = False

                    Me.tabGesamt.Tabs("Aktivierung").Visible = True
                    Me.tabGesamt.Tabs("Aktivierung").Enabled = True

                    Me.butTab2Abbruch.Visible = True

                    Me.txtTab2Name.Focus()
                    Datenlesen()
                    ' The boxes are filled from the just-loaded global values, so a later
                    ' deactivation sends exactly the stored keys to the service.
                    Me.txtTab2Name.Text = strSYSAppKunde
                    Me.txtTab2Ort.Text = strSYSAppOrt
                    Me.txtTab2Lizenzkey.Text = strSYSAppLizenzkey
                    Me.txtTab2Registrierung.Text = strSYSAppRegistrierkey
                    Me.txtTab2Freischaltung.Text = strSYSAppFreischaltkey

                    bolDeAktivierung = True
                    Me.butTab2Aktivieren.Text = "Deaktivieren"
                Else
                    Me.tabGesamt.Tabs("Lizenzkey").Visible = True
                    Me.tabGesamt.Tabs("Lizenzkey").Enabled = True

                    Me.tabGesamt.Tabs("Aktivierung").Visible = False
                    Me.tabGesamt.Tabs("Aktivierung").Enabled = False

                    Me.butTab2Abbruch.Visible = False

                    Me.txtTab1Lizenzkey.Focus()
                    ' With no valid stored licence, the global licence values are blanked so that
                    ' none of an earlier licence's values remain while a new key is entered.
                    strSYSAppKunde = ""
                    strSYSAppOrt = ""
                    strSYSAppLizenzkey = ""
                    strSYSAppRegistrierkey = ""
                    strSYSAppFreischaltkey = ""

                    intSYSAppLizenznummer = 0
                    intSYSAppLizenzart = 0
                    intSYSAppIDINTApplication = 0
                    strSYSAppIDAppLizenzen = ""
                End If
            End If

            ' The manual buttons start hidden on every path. They appear only after a service call
            ' fails or after the user picks manual activation.
            Me.butTab1ManuelleAktivierung.Visible = False
            Me.butTab2AktivierungErstellen.Visible = False
            Me.butTab2ManuelleAktivierung.Visible = False
            Me.butAppClipboardLizenz.Visible = False
        End If
    End Sub

    Private Sub frmLizenzAssistent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the first Activated, so the machine ID is shown from the start.
        ' butTab2AktivierungErstellen later replaces it with the value decoded from the
        ' registration key.
        Me.txtTab2IDMachine.Text = GetMachineID()
    End Sub

    Private Sub frmLizenzAssistent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' An empty Status means no path has reported an outcome, so closing counts as a plain
        ' cancel. Values already set, such as "Erfolg", "Deaktiviert" or the service-unreachable
        ' status, are kept.
        If aktLizenzPur.Status = "" Then
            aktLizenzPur.Status = "Close"
        End If
    End Sub

    Private Sub Datenlesen()
        '12.03.12.003
    End Sub
    Private Sub butTab1Proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Proxy.Click
        Dim frmProxy As New frmOPTKonfiguration
        frmProxy.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        frmProxy.MaximizeBox = False
        frmProxy.MinimizeBox = False
        frmProxy.ShowInTaskbar = False
        frmProxy.ControlBox = False
        frmProxy.StartPosition = FormStartPosition.CenterParent
        ' ShowDialog blocks until the configuration dialog closes, so GetProxydaten runs only
        ' after any settings there have been changed.
        frmProxy.ShowDialog(Me)

        '12.03.12.008
        GetProxydaten()
    End Sub

    Private Sub butTab1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Abbruch.Click
        aktLizenzPur.Status = "Close"
        Me.Close()
    End Sub

    Private Sub butTab1Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Weiter.Click
        ' An empty key box yields Nothing, so the click does nothing and shows no message.
        If IsNothing(Me.txtTab1Lizenzkey.Value) = True Then
            Exit Sub
        End If

        Dim LizenzKey As String = ""
        LizenzKey = Me.txtTab1Lizenzkey.Text

        Dim Laenge As Integer = LizenzKey.Length
        ' Only input of exactly 29 characters, as typed, is decoded. For example, 28 or 30
        ' characters go straight to the invalid-key message without any service call.
        If Laenge = 29 Then
            Dim Meldung As String = ""
            Dim InhaltDEC As String = ""
            InhaltDEC = GetKeyDecrypted(LizenzKey)

            Dim bolFalsch As Boolean = False
            ' A key is rejected if CheckAppKey fails on the decrypted content or if that content
            ' contains a space. The manual paths repeat both checks.
            If CheckAppKey(InhaltDEC) = False Then bolFalsch = True

            If InStr(InhaltDEC, " ") > 0 Then bolFalsch = True

            If bolFalsch = True Then
                MsgBox("Der eingetragene Lizenzkey ist ungültig!", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim DetailKey As AppLizenzkeyDetail = GetAppLizenzkeyDetail(InhaltDEC)


            'Neue Version 05.02.2013
            Dim objOnline As RENBEDORService
            Dim AppLizenz As LizenzWebDetail

            Me.Cursor = Cursors.WaitCursor
            Try
                objOnline = New RENBEDORService
                ' The service receives the key re-encrypted with strEncrypt, not the decrypted
                ' content. It answers with the holder's data or with a refusal in strMeldung.
                AppLizenz = objOnline.ShowLicense(strEncrypt(LizenzKey))
                objOnline.Dispose()
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf _
                   & "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen " _
                   & "oder führen sie die Aktivierung manuell durch.", MsgBoxStyle.Critical)
                ' This status survives a close by the window's X button, because FormClosing only
                ' fills an empty Status. The caller can therefore tell that the service was
                ' unreachable.
                aktLizenzPur.Status = "KeinRENBEDORService"
                Me.butTab1ManuelleAktivierung.Visible = True
                Me.Cursor = Cursors.Default
                objOnline.Dispose()
                Exit Sub
            Finally

            End Try


            Try
                ' A non-empty strMeldung means the service refused the key. The message is shown
                ' and the form stays on the key tab; Exit Try leaves the block, which ends the
                ' method.
                If AppLizenz.strMeldung <> "" Then
                    MsgBox(AppLizenz.strMeldung, MsgBoxStyle.OkOnly, Me.Text)
                    Exit Try
                Else
                    Me.txtTab2Name.Text = AppLizenz.strKunde
                    Me.txtTab2Ort.Text = AppLizenz.strOrt
                    Me.txtTab2Lizenzkey.Text = AppLizenz.strLizenzkey

                    aktLizenzPur.Name = AppLizenz.strKunde
                    aktLizenzPur.Ort = AppLizenz.strOrt
                    aktLizenzPur.Lizenzkey = AppLizenz.strLizenzkey
                    ' This form only ever produces "Einzel". The empty Status clears an earlier
                    ' "KeinRENBEDORService", so closing now reports "Close" unless activation
                    ' succeeds.
                    aktLizenzPur.Lizenzart = "Einzel"
                    aktLizenzPur.Status = ""

                    ' Layout is suspended while one tab is hidden and the other shown, so the tab
                    ' control is laid out once after both changes.
                    Me.SuspendLayout()
                    Me.tabGesamt.Tabs("Lizenzkey").Visible = False
                    Me.tabGesamt.Tabs("Lizenzkey").Enabled = False

                    Me.tabGesamt.Tabs("Aktivierung").Visible = True
                    Me.tabGesamt.Tabs("Aktivierung").Enabled = True
                    Me.Refresh()
                    Me.ResumeLayout()

                    Me.Cursor = Cursors.Default

                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
            End Try
        Else


            MsgBox("Der eingetragene Lizenzkey ist ungültig!", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    Private Sub butTab1ManuelleAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1ManuelleAktivierung.Click
        ' Switches to the activation tab in offline mode. The customer and release-key fields
        ' become editable and the online Aktivieren button is hidden, leaving only the manual
        ' buttons.
        bolManuelleAktivierung = True
        Me.SuspendLayout()
        Me.tabGesamt.Tabs("Lizenzkey").Visible = False
        Me.tabGesamt.Tabs("Lizenzkey").Enabled = False

        Me.tabGesamt.Tabs("Aktivierung").Visible = True
        Me.tabGesamt.Tabs("Aktivierung").Enabled = True

        Me.txtTab2Name.ReadOnly = False
        Me.txtTab2Ort.ReadOnly = False
        Me.txtTab2Lizenzkey.ReadOnly = False
        Me.txtTab2Freischaltung.ReadOnly = False

        Me.butTab2AktivierungErstellen.Visible = True
        Me.butTab2ManuelleAktivierung.Visible = True
        Me.butAppClipboardLizenz.Visible = True

        Me.butTab2Aktivieren.Visible = False

        ' The key from the first tab is copied over only if it passes the same length, CheckAppKey
        ' and space checks as butTab1Weiter. Otherwise the user types it on the second tab.
        If Me.txtTab1Lizenzkey.Text <> "" Then

            Dim LizenzKey As String = ""
            LizenzKey = Me.txtTab1Lizenzkey.Text

            Dim Laenge As Integer = LizenzKey.Length
            If Laenge = 29 Then
                Dim Meldung As String = ""
                Dim InhaltDEC As String = ""
                InhaltDEC = GetKeyDecrypted(LizenzKey)

                Dim bolFalsch As Boolean = False
                If CheckAppKey(InhaltDEC) = False Then bolFalsch = True

                If InStr(InhaltDEC, " ") > 0 Then bolFalsch = True

                If bolFalsch = False Then
                    Me.txtTab2Lizenzkey.Text = Me.txtTab1Lizenzkey.Text
                End If

            End If
        End If

        Me.Refresh()
        Me.ResumeLayout()
        Me.txtTab2Name.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub butTab2Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Abbruch.Click
        ' Status is emptied rather than set directly so that FormClosing sets it to "Close". This
        ' also drops a service-unreachable status set earlier.
        aktLizenzPur.Status = ""
        Me.Close()
    End Sub

    Private Sub butTab2Aktivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Aktivieren.Click
        If bolDeAktivierung = True Then
            MakeDeAktivieren()
        Else
            MakeAktivieren()
        End If
    End Sub
    Private Sub MakeAktivieren()

        '09.07.12.020 Neu
        Dim AppDaten As String = ""
        Dim rootLevelFolder As Environment.SpecialFolder
        ' Parsing the name yields Environment.SpecialFolder.CommonApplicationData, the
        ' machine-wide application data folder. The subfolder is created only when Dir finds no
        ' such directory.
        rootLevelFolder = System.Enum.Parse(GetType(Environment.SpecialFolder), "CommonApplicationData")
        AppDaten = Environment.GetFolderPath(rootLevelFolder)
        If Dir(AppDaten & "\VeldeFen", FileAttribute.Directory) = "" Then
            MkDir(AppDaten & "\VeldeFen")
        End If

        Dim Aktivierungskey As MakeKeyDetail = Nothing
        ' The registration key is built locally from name, place and licence key. It is then sent
        ' with them to the service, which returns the registration and release keys.
        Aktivierungskey = MakeAppRegistrierkey(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text)

        'Neue Version 05.02.2013
        Dim objOnline As RENBEDORService
        Dim AppLizenz As AppLizenzWebDetail

        Me.Cursor = Cursors.WaitCursor
        objOnline = New RENBEDORService
        Try
            AppLizenz = objOnline.AktivateAppLicense(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text, Aktivierungskey.strKey)
            Me.Cursor = Cursors.Default
            objOnline.Dispose()

        Catch ex As Exception
            MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf _
               & "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen.", MsgBoxStyle.Critical)
            ' On connection failure the manual buttons appear on this same tab, so the user can
            ' switch to the offline route without going back.
            Me.butTab2AktivierungErstellen.Visible = True
            Me.butTab2ManuelleAktivierung.Visible = True
            Me.butAppClipboardLizenz.Visible = True
            Me.Cursor = Cursors.Default
            objOnline.Dispose()
            Exit Sub
        End Try


        If AppLizenz.strMeldung <> "" Then
            MsgBox(AppLizenz.strMeldung, MsgBoxStyle.OkOnly, Me.Text)
            Exit Sub
        End If

        ' The keys returned by the service are checked again locally together with name, place and
        ' licence key. Only a result with an empty strMeldung and bolGueltig True is stored.
        Dim Key As AppLizenzDetail = GetAppLizenzGesamtDetail(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text, AppLizenz.strAppRegistrierkey, AppLizenz.strAppFreischaltkey)

        If Key.strMeldung <> "" Then
            MsgBox(Key.strMeldung, MsgBoxStyle.Critical)
            Exit Sub
        End If
        With Key
            If Key.bolGueltig = True Then
                Dim strMeldung As String
                ' If RegDatenschreiben returns False, the method ends here with no message box of
                ' its own, and Status keeps its earlier value.
                If RegDatenschreiben(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, .AppLizenzkey, .AppRegistrierkey, .AppFreischaltkey, strMeldung) = True Then
                    MsgBox("Die Lizenz wurde erfolgreich aktiviert!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RENBEDOR Knoten")

                    aktLizenzPur.Name = Me.txtTab2Name.Text
                    aktLizenzPur.Ort = Me.txtTab2Ort.Text
                    aktLizenzPur.Lizenzkey = Key.AppLizenzkey
                    aktLizenzPur.Lizenzart = "Einzel"
                    ' "Erfolg" tells the caller that activation succeeded. RegDatenlesen then
                    ' reloads the global licence values from what was just written, before the
                    ' form closes.
                    aktLizenzPur.Status = "Erfolg"

                    '12.03.12.007
                    RegDatenlesen()
                    Me.Close()
                Else
                    Exit Sub
                End If
            Else
                MsgBox(Key.strMeldung, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End With
    End Sub

    Private Sub MakeDeAktivieren()
        Me.Cursor = Cursors.WaitCursor

        Dim objOnline As RENBEDORService
        Dim Erfolg As Boolean = False

        objOnline = New RENBEDORService
        Try
            ' All five fields, including the registration and release keys, are sent; the service
            ' answers only True or False.
            Erfolg = objOnline.DeAktivateAppLicense(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text, Me.txtTab2Registrierung.Text, Me.txtTab2Freischaltung.Text)
            Me.Cursor = Cursors.Default
            objOnline.Dispose()

        Catch ex As Exception
            MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf _
               & "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen.", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            objOnline.Dispose()
            Exit Sub
        End Try



        If Erfolg = True Then
            Dim strMeldung As String = ""

            Me.txtTab2Name.Text = ""
            Me.txtTab2Ort.Text = ""
            Me.txtTab2Lizenzkey.Text = ""
            Me.txtTab2Registrierung.Text = ""
            Me.txtTab2Freischaltung.Text = ""

            ' After the service confirms, the stored licence is overwritten with empty strings.
            ' Status "Deaktiviert" with blank Name, Ort and Lizenzkey tells the caller that no
            ' licence remains.
            If RegDatenschreiben("", "", "", "", "", strMeldung) = True Then
                MsgBox("Die Lizenz wurde deaktiviert!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RENBEDOR Knoten")

                aktLizenzPur.Name = ""
                aktLizenzPur.Ort = ""
                aktLizenzPur.Lizenzkey = ""
                aktLizenzPur.Lizenzart = "Einzel"
                aktLizenzPur.Status = "Deaktiviert"

                '12.03.12.007
                RegDatenlesen()
                Me.Cursor = Cursors.Default
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            ' On refusal the form stays open with its fields intact, so the user can retry or
            ' cancel.
            MsgBox("Die Lizenz konnte nicht deaktiviert werden!", MsgBoxStyle.Critical, "RENBEDOR Knoten")
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub butTab2AktivierungErstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2AktivierungErstellen.Click
        ' An existing registration key is kept and the info dialog is not shown again. The field
        ' must be cleared to create a new key.
        If Me.txtTab2Registrierung.Text <> "" Then

            '06.03.12.002 Registrierungsschlüssel kann auch erst am Ende erstellt werden
            Exit Sub
        End If

        Dim Aktivierungskey As MakeKeyDetail = Nothing

        Aktivierungskey = MakeAppRegistrierkey(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text)
        ' If the key cannot be built, the registration, release and machine ID fields are emptied.
        ' The machine ID set at Load stays gone until a key is created successfully.
        If Aktivierungskey.strMeldung <> "" Then
            '06.03.12.002 Registrierungsschlüssel kann auch erst am Ende erstellt
            MsgBox(Aktivierungskey.strMeldung)
            Me.txtTab2Registrierung.Text = ""
            Me.txtTab2Freischaltung.Text = ""
            Me.txtTab2IDMachine.Text = ""

            Exit Sub
        End If
        Me.txtTab2Registrierung.Text = Aktivierungskey.strKey

        Dim DecKey As String
        ' The registration key is decrypted with GetKeyDecrypted2, not GetKeyDecrypted as for
        ' licence keys, and then parsed to read the machine number it carries.
        DecKey = GetKeyDecrypted2(Me.txtTab2Registrierung.Text)
        Dim det As AppRegistrierkeyDetail = GetAppRegistrierkeyDetail(DecKey)

        ' intHDNrGesamt anstatt strHDNr
        Me.txtTab2IDMachine.Text = det.intHDNrGesamt

        Dim InfoT As String
        ' This text holds the data needed to obtain a release key. The clipboard button builds the
        ' same lines under a shorter heading.
        InfoT = "Registrierungsdaten Einzelbezug" & vbCrLf
        InfoT = InfoT & "Kundenname: " & Me.txtTab2Name.Text & vbCrLf
        InfoT = InfoT & "Ort: " & Me.txtTab2Ort.Text & vbCrLf
        InfoT = InfoT & "Lizenzschlüssel: " & Me.txtTab2Lizenzkey.Text & vbCrLf
        InfoT = InfoT & "Aktivierungsschlüssel: " & Me.txtTab2Registrierung.Text & vbCrLf
        InfoT = InfoT & "Rechner ID: " & Me.txtTab2IDMachine.Text & vbCrLf

        Dim frmInfo As New frmInfoManuell
        frmInfo.strAktivierungsdaten = InfoT
        frmInfo.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        frmInfo.MaximizeBox = False
        frmInfo.MinimizeBox = False
        frmInfo.ShowInTaskbar = False
        frmInfo.ControlBox = False
        frmInfo.StartPosition = FormStartPosition.CenterParent
        frmInfo.ShowDialog(Me)
    End Sub

    Private Sub butAppClipboardLizenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAppClipboardLizenz.Click
        If Me.txtTab2Registrierung.Text = "" Then
            MsgBox("Bitte erstellen Sie zuerst die Aktivierung!", MsgBoxStyle.Information)
        Else
            Dim strInfo As String
            strInfo = "Registrierungsdaten" & vbCrLf
            strInfo = strInfo & "Kundenname: " & Me.txtTab2Name.Text & vbCrLf
            strInfo = strInfo & "Ort: " & Me.txtTab2Ort.Text & vbCrLf
            strInfo = strInfo & "Lizenzschlüssel: " & Me.txtTab2Lizenzkey.Text & vbCrLf
            strInfo = strInfo & "Aktivierungsschlüssel: " & Me.txtTab2Registrierung.Text & vbCrLf
            strInfo = strInfo & "Rechner ID: " & Me.txtTab2IDMachine.Text & vbCrLf
            ' The one-argument SetDataObject does not keep the text on the clipboard once this
            ' application exits.
            Clipboard.SetDataObject(strInfo)
        End If
    End Sub

    Private Sub butTab2ManuelleAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2ManuelleAktivierung.Click
        Dim bolNotwendigefelder As Boolean = False
        Dim strNotwendigefelder As String = ""
        ' Each empty field is added to one list, so the user sees every missing field at once. For
        ' example, an empty Ort and Freischaltung give a message listing those two lines.
        If Me.txtTab2Name.Text = "" Then
            strNotwendigefelder = strNotwendigefelder & "Kundenname" & vbCrLf
            bolNotwendigefelder = True
        End If
        If Me.txtTab2Ort.Text = "" Then
            strNotwendigefelder = strNotwendigefelder & "Ort" & vbCrLf
            bolNotwendigefelder = True
        End If
        If Me.txtTab2Lizenzkey.Text = "" Then
            strNotwendigefelder = strNotwendigefelder & "Lizenzkey" & vbCrLf
            bolNotwendigefelder = True
        End If
        If Me.txtTab2Registrierung.Text = "" Then
            strNotwendigefelder = strNotwendigefelder & "Aktivierung" & vbCrLf
            bolNotwendigefelder = True
        End If
        If Me.txtTab2Freischaltung.Text = "" Then
            strNotwendigefelder = strNotwendigefelder & "Freischaltung" & vbCrLf
            bolNotwendigefelder = True
        End If
        If bolNotwendigefelder = True Then
            MsgBox("Folgende Felder müssen ausgefüllt werden:" & vbCrLf & vbCrLf & strNotwendigefelder, MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim InhaltDEC As String = ""
        ' Unlike butTab1Weiter, no length check is made here; only CheckAppKey and the space test
        ' decide.
        InhaltDEC = GetKeyDecrypted(Me.txtTab2Lizenzkey.Text)

        Dim bolFalsch As Boolean = False
        If CheckAppKey(InhaltDEC) = False Then bolFalsch = True

        If InStr(InhaltDEC, " ") > 0 Then bolFalsch = True

        If bolFalsch = True Then
            MsgBox("Ungültiger Lizenzschlüssel!" & vbCrLf & vbCrLf _
                   & "Die eingegebenen Daten müssen mit den Registrierungsdaten übereinstimmen!", MsgBoxStyle.Critical)

            Exit Sub
        End If
        Dim DetailKey As AppLizenzkeyDetail = GetAppLizenzkeyDetail(InhaltDEC)

        ' Here the registration and release keys come from the text boxes, not from the service.
        ' The local check alone decides whether the typed release key matches.
        Dim Key As AppLizenzDetail = GetAppLizenzGesamtDetail(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, Me.txtTab2Lizenzkey.Text, Me.txtTab2Registrierung.Text, Me.txtTab2Freischaltung.Text)
        If Key.strMeldung <> "" Then
            MsgBox(Key.strMeldung & vbCrLf & vbCrLf _
                   & "Die eingegebenen Daten müssen mit den Registrierungsdaten übereinstimmen!", MsgBoxStyle.Critical)

            Exit Sub

        End If
        With Key
            If Key.bolGueltig = True Then
                Dim strMeldung As String
                If RegDatenschreiben(Me.txtTab2Name.Text, Me.txtTab2Ort.Text, .AppLizenzkey, .AppRegistrierkey, .AppFreischaltkey, strMeldung) = True Then
                    MsgBox("Die Lizenz wurde erfolgreich aktiviert!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RENBEDOR Knoten")

                    aktLizenzPur.Name = Me.txtTab2Name.Text
                    aktLizenzPur.Ort = Me.txtTab2Ort.Text
                    aktLizenzPur.Lizenzkey = Key.AppLizenzkey
                    aktLizenzPur.Lizenzart = "Einzel"
                    aktLizenzPur.Status = "Erfolg"

                    ' Closes without calling RegDatenlesen, whereas MakeAktivieren reloads the
                    ' stored values before closing.
                    Me.Close()

                Else
                    Exit Sub
                End If
            Else
                MsgBox(Key.strMeldung, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End With

    End Sub
End Class
