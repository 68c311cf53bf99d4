' Edits one junction data set held in dsKnoten, whose columns are tied to controls by name: a
' control's name minus its three-letter prefix is the column it fills. After the form is shown, a
' start timer fills the data set either from the database or from a file and then runs
' modBerechnung.StartBerechnung on it. While bolKnotenAufbau is True the change handlers stay
' quiet; afterwards every edit turns the control red and calls EnableDisable. butSchreiben.Enabled
' also serves as the unsaved-changes flag: the Closing handler asks before discarding only while
' it is enabled, and printing recomputes first only then. Computing, printing and writing all copy
' the control values into dsKnoten before StartBerechnung is called.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.ComponentModel

Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the value of one control into the column of drKnoten named after the control, and
    ''' recurses into group boxes so a whole container can be written with one call. The
    ''' three-letter prefix picks the conversion. For example, txtR1PKW with the text "12,5" stores
    ''' Val("12.5") = 12.5 in column R1PKW.
    ''' </summary>
    Private Sub DSDatenschreibenControl(ByRef aktSteuerelement As Control, ByRef drKnoten As DataRow)


        ' Every control that reaches this method needs a name of at least three characters, as
        ' Substring(0, 3) throws on shorter names.
        Dim aktSteuerelementName As String = aktSteuerelement.Name.ToString
        Dim aktControl As Control
        Select Case aktSteuerelementName.Substring(0, 3)
            ' Text columns: an empty box writes an empty string, so clearing a field also clears
            ' the stored value.
            Case "txs"
                aktSteuerelementName = aktSteuerelementName.Substring(3, aktSteuerelementName.Length - 3)
                If aktSteuerelement.Text <> "" Then
                    drKnoten(aktSteuerelementName) = aktSteuerelement.Text
                Else
                    drKnoten(aktSteuerelementName) = ""
                End If
            ' Numeric columns: an empty box leaves the column as it was, so the stored number
            ' stays after a field is cleared.
            Case "txt"
                aktSteuerelementName = aktSteuerelementName.Substring(3, aktSteuerelementName.Length - 3)
                If aktSteuerelement.Text <> "" Then
                    ' Val reads only a dot as the decimal sign and stops at the first character it
                    ' cannot parse. "3,75" therefore becomes "3.75" and then 3.75, while text with
                    ' no leading number gives 0.
                    drKnoten(aktSteuerelementName) = Val(Replace(aktSteuerelement.Text, ",", "."))
                End If
            Case "chk"
                aktSteuerelementName = aktSteuerelementName.Substring(3, aktSteuerelementName.Length - 3)
                ' The implicit cast assumes every "chk" control is a CheckBox; any other type
                ' throws here.
                Dim aktCheckBox As CheckBox = aktSteuerelement
                If aktCheckBox.Checked Then
                    drKnoten(aktSteuerelementName) = True
                Else
                    drKnoten(aktSteuerelementName) = False
                End If
            Case "opt"
                aktSteuerelementName = aktSteuerelementName.Substring(3, aktSteuerelementName.Length - 3)
                ' Option pairs are stored as one column holding 1 or 2, and only the button whose
                ' name ends in "1" writes it. For example, optR11Vorrang1 checked writes
                ' R11Vorrang = 1 and unchecked writes 2. optR11Vorrang2 ends in "2" and writes
                ' nothing.
                Select Case aktSteuerelementName.Substring(aktSteuerelementName.Length - 1, 1)
                    Case "1"
                        aktSteuerelementName = aktSteuerelementName.Substring(0, aktSteuerelementName.Length - 1)
                        Dim aktOption As RadioButton = aktSteuerelement
                        If aktOption.Checked Then
                            drKnoten(aktSteuerelementName) = 1
                        Else
                            drKnoten(aktSteuerelementName) = 2
                        End If
                End Select
            Case "cmb"
                aktSteuerelementName = aktSteuerelementName.Substring(3, aktSteuerelementName.Length - 3)
                ' IDStrassenkategorie and VP write nothing here. Every other combo stores a
                ' one-based position, so the first entry gives 1 and no selection (-1) gives 0.
                Select Case aktSteuerelementName
                    Case "IDStrassenkategorie"
                    Case "VP"
                    Case Else
                        Dim aktComboBox As ComboBox = aktSteuerelement
                        drKnoten(aktSteuerelementName) = aktComboBox.SelectedIndex + 1
                End Select
            Case Else
                ' Among the other prefixes only "gb" containers are handled: their child controls
                ' are written into the same row. Controls with any other prefix are ignored.
                If aktSteuerelementName.Substring(0, 2) = "gb" Then
                    For Each aktControl In aktSteuerelement.Controls
                        DSDatenschreibenControl(aktControl, drKnoten)
                    Next aktControl
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Does the first load of the record from a timer started in Load, so the form is already
    ''' showing while the data is read. bolFirstStart makes the body run once, and the timer is
    ''' stopped straight away so no second tick starts another load.
    ''' </summary>
    Private Sub timStart_Tick(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles timStart.Tick
        'Hier wird der erste Datensatz angezeigt


        Dim strPHIText As String

        If bolFirstStart Then
            bolFirstStart = False

            timStart.Stop()
            timStart.Enabled = False

            ' Keeps every change handler from marking controls red or calling EnableDisable while
            ' the loaded values are put into the controls.
            bolKnotenAufbau = True

            'D-Set laden oder Knoten aus DB-Datei

            If intArt = 1 Then

                'Knoten aus DB-Datei

                Datenleeren()

                ' Import path: the file is read into dsKnoten, brought into the controls, default
                ' parameters are read from the database, and the result is computed at once.
                If bolKreisImport Then

                    '******************************
                    'Import Kreisimport
                    '*******************************

                    If Not modDatenlesen.DSDatenlesen(strDatei, dsKnoten) Then
                        ' LadenAbbrechen closes the form, and the jump still passes the shared
                        ' clean-up under LadenBeendet.
                        LadenAbbrechen()
                        GoTo LadenBeendet
                    End If

                    DatenlesenImport()
                    ' Stops here if the form has been disposed by the time DatenlesenImport
                    ' returns, since every later step uses its controls.
                    If IsDisposed Then GoTo LadenBeendet

                    Datenlesen()

                    ' The parameter tables are emptied before DBDatenlesenParameter refills them,
                    ' and the five DatenlesenVG calls then put the defaults into the controls.
                    ' butStandard_Click runs the same sequence.
                    DBDatentableLeeren()

                    modDatenlesen.DBDatenlesenParameter(intIDKnoten, dsKnoten, intArt)

                    DatenlesenVGVerkehrsstrom()
                    DatenlesenVGPKWEinheit()
                    DatenlesenVGZeitluecke()
                    DatenlesenVGWartezeit()
                    DatenlesenVGVerzoegerung()

                    modBerechnung.StartBerechnung(Me, dsKnoten)

                    ' Imported data has not been saved yet, so writing is enabled, which also
                    ' makes Closing ask before discarding it. Computing is disabled because the
                    ' results were just produced.
                    butSchreiben.Enabled = True
                    butBerechnen.Enabled = False

                Else

                    '*******************************
                    ' Normale Eingabe
                    '*******************************

                    intIDKnoten = ""

                    ' A new record: intIDKnoten is set to an empty string before the database
                    ' read. Both buttons stay disabled until the user edits something.
                    modDatenlesen.DBDatenlesen(intIDKnoten, dsKnoten, 1)

                    Datenlesen()

                    butSchreiben.Enabled = False
                    butBerechnen.Enabled = False

                End If

            Else

                'D-Set aus Datei

                Datenleeren()

                ' Reads the data set named by strDatei. If that fails, the form is closed and the
                ' remaining load steps are skipped.
                If Not modDatenlesen.DSDatenlesen(strDatei, dsKnoten) Then
                    LadenAbbrechen()
                    GoTo LadenBeendet
                End If
                Datenlesen()

                modBerechnung.StartBerechnung(Me, dsKnoten)

                butSchreiben.Enabled = False
                butBerechnen.Enabled = False

            End If

            strPHIText = Convert.ToChar(934)
            lblPHI.Text = strPHIText.ToString

            'PHI-Wert

            bolKnotenAufbau = False

            'Focus aufs Beenden-Button
            butBeenden.Focus()

            'Form aktualisieren
            Me.Refresh()
            Application.DoEvents()

' Reached after a successful load and after an aborted one, so the flag and the main window are
' restored in both cases.
LadenBeendet:
            bolSYSKnotenGetOpen = False

            Application.DoEvents()

            ' Resumes the main window's layout and enables it again, with DoEvents calls between
            ' the steps so pending window messages are handled in order.
            If Not IsNothing(aktfrmHaupt) Then
                aktfrmHaupt.ResumeLayout()

                Application.DoEvents()
                aktfrmHaupt.Enabled = True
                Application.DoEvents()

            End If

            Me.Focus()
            butBeenden.Focus()


        End If 'bolfirststart

    End Sub

    ''' <summary>
    ''' Closes the form when a file is refused while it loads. Nothing was entered, so the close does
    ''' not ask; the main window is enabled first, as mono ignores Close on a child of a disabled one.
    ''' </summary>
    Private Sub LadenAbbrechen()
        ' Closing treats an enabled butSchreiben as unsaved changes, so disabling it first makes
        ' the close below skip the discard question.
        butSchreiben.Enabled = False
        If Not IsNothing(aktfrmHaupt) Then aktfrmHaupt.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmKnotenEingabe_Load(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles MyBase.Load
        'Lade-Timer starten
        timStart.Enabled = True
        ' The timer defers the actual loading to timStart_Tick until after Load has returned.
        timStart.Start()

    End Sub

    ''' <summary>
    ''' An enabled butSchreiben means there are unsaved edits. DefaultButton2 makes "No" the default
    ''' answer, so pressing Enter keeps the form open and the data unchanged. dsKnoten is cleared
    ''' and disposed only when the form really closes; answering No sets e.Cancel and leaves it
    ''' intact.
    ''' </summary>
    Private Sub frmSTAKnotenEingabe_Closing(ByVal sender As Object, _
                                    ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If butSchreiben.Enabled = True Then
            If MsgBox("Sie haben eine Eingabe verändert!" + vbCrLf + _
                      "Wollen Sie diese verwerfen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                'Datenverwerfen
                dsKnoten.Clear()
                dsKnoten.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            dsKnoten.Clear()
            dsKnoten.Dispose()
        End If
        
    End Sub

    Private Sub frmKnotenEingabe_Resize(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Me.Resize


    End Sub

    Private Sub tabEingabe_SelectedIndexChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Redraws the lines with LinienZeichnen on every paint of the tab, so they survive repaints
    ''' and resizing.
    ''' </summary>
    Private Sub tabVorgaben_Paint(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.PaintEventArgs)


        LinienZeichnen()


    End Sub

    Private Sub butDrucken_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles butDrucken.Click

        Dim aktFrm As frmPrint
        Dim aktControl As Control

        ' Stops if a window called frmKnotenPrint is already open.
        If FormIsLoaded("frmKnotenPrint", Me.ParentForm) Then
            Exit Sub
        Else
            'Knoten schreiben und berechnen
            If butSchreiben.Enabled = True Then
                For Each aktControl In tabEinzelstroeme.Controls
                    If aktControl.Name.ToString.Substring(0, 2) = "tx" Then
                        aktControl.Text = ""
                    End If
                Next
                DSDatenschreiben()
                modBerechnung.StartBerechnung(Me, dsKnoten)
                butBerechnen.Enabled = False
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Erzeugen einer Instanz von Form2.
            aktFrm = New frmPrint

            ' Festlegen von Form1 als übergeordnetes Element der Form2.
            aktFrm.aktFRM = Me

            ' The print dialog gets this form and the same dsKnoten object and works on them while
            ' it is shown modally. The wait cursor is reset once ShowDialog returns.
            aktFrm.dsKnoten = dsKnoten

            ' Festlegen der Position des neuen Formularanteils.
            aktFrm.StartPosition = FormStartPosition.CenterParent
            aktFrm.WindowState = FormWindowState.Normal

            aktFrm.ShowDialog()
            Me.Cursor = Cursors.Default

        End If


    End Sub

    ''' <summary>
    ''' Recomputes on demand: it blanks the "tx" boxes directly on tabEinzelstroeme, writes the
    ''' controls into dsKnoten and runs the calculation. The button stays disabled until the next
    ''' edit, because the handlers call EnableDisable only after a change. Only direct children of
    ''' the tab are blanked, and each of them needs a name of at least two characters for
    ''' Substring(0, 2).
    ''' </summary>
    Private Sub butBerechnen_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles butBerechnen.Click

        Dim aktControl As Control
        'Knoten schreiben und berechnen
        For Each aktControl In tabEinzelstroeme.Controls
            If aktControl.Name.ToString.Substring(0, 2) = "tx" Then
                aktControl.Text = ""
            End If
        Next

        DSDatenschreiben()

        modBerechnung.StartBerechnung(Me, dsKnoten)

        butBerechnen.Enabled = False


    End Sub

    Private Sub butSchreiben_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles butSchreiben.Click

        'Input prüfen
        If txtKnotenpunkt.Text = "" Then

            MsgBox("Bitte tragen Sie einen Knotenpunkt ein!", MsgBoxStyle.Critical)
            txtKnotenpunkt.Focus()

            Exit Sub
        End If

        Dim knofile As New SaveFileDialog

        With knofile
            .Filter = "Knoten Dateien (*.kno)|*.kno"
            .FilterIndex = 2
            .RestoreDirectory = True
            .FileName = txtKnotenpunkt.Text + ".kno"

            ' Cancelling the dialog changes nothing, and the data stays marked as unsaved.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                'Knoten schreiben und berechnen

                modBerechnung.StartBerechnung(Me, dsKnoten)

                Datenschreiben()

                ' AcceptChanges marks every row as unchanged and drops deleted rows. WriteXml with
                ' WriteSchema then stores the schema together with the data, so the file can be
                ' read back with the same table layout.
                dsKnoten.AcceptChanges()

                dsKnoten.WriteXml(.FileName, XmlWriteMode.WriteSchema)

                ' With both buttons disabled, closing no longer asks, until the next edit enables
                ' them again.
                Me.butSchreiben.Enabled = False
                Me.butBerechnen.Enabled = False

            End If
        End With


    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles butBeenden.Click


        Me.Close()

    End Sub

    Private Sub txtKnotenpunkt_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
    Handles txtKnotenpunkt.TextChanged

        'SPEZIELL Bei Erstellung eines neuen Knotendatensatzes
        If bolKnotenAufbau = False Then
            txtKnotenpunkt.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

        Me.Text = "Kreuzung " + txtKnotenpunkt.Text

    End Sub

    Private Sub txtDatengrundlage_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
    Handles txtDatengrundlage.TextChanged

        If bolKnotenAufbau = False Then
            txtDatengrundlage.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtR2Name_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
    Handles txsR2Name.TextChanged

        ' Copies the approach name into the four labels that show it on other tabs. This also
        ' happens while loading, so the labels match the loaded record.
        lblR2Name.Text = txsR2Name.Text
        lblR2Name1.Text = txsR2Name.Text
        lblR2Name2.Text = txsR2Name.Text
        lblR2Name3.Text = txsR2Name.Text

        If bolKnotenAufbau = False Then
            txsR2Name.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub txtR5Name_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
    Handles txsR5Name.TextChanged

        lblR5Name.Text = txsR5Name.Text
        lblR5Name1.Text = txsR5Name.Text
        lblR5Name2.Text = txsR5Name.Text
        lblR5Name3.Text = txsR5Name.Text

        If bolKnotenAufbau = False Then
            txsR5Name.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub txtR8Name_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
    Handles txsR8Name.TextChanged

        lblR8Name.Text = txsR8Name.Text
        lblR8Name1.Text = txsR8Name.Text
        lblR8Name2.Text = txsR8Name.Text
        lblR8Name3.Text = txsR8Name.Text

        If bolKnotenAufbau = False Then
            txsR8Name.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub txtR11Name_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
    Handles txsR11Name.TextChanged

        lblR11Name.Text = txsR11Name.Text
        lblR11Name1.Text = txsR11Name.Text
        lblR11Name2.Text = txsR11Name.Text
        lblR11Name3.Text = txsR11Name.Text

        If bolKnotenAufbau = False Then
            txsR11Name.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub optKreuzung_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
    Handles optKreuzung1.CheckedChanged, optKreuzung2.CheckedChanged

        'Fahrzeugeingabe Vorlagen wechseln
        InputRefresh()

        If bolKnotenAufbau = False Then
            optKreuzung1.ForeColor = Drawing.Color.Red
            optKreuzung2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub optInnerorts_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
    Handles optInnerorts1.CheckedChanged, optInnerorts2.CheckedChanged

        'Ballungsraum anlwählen
        If optInnerorts1.Checked Then
            optBallungsraum1.Enabled = False
            optBallungsraum2.Enabled = False
        Else
            optBallungsraum1.Enabled = True
            optBallungsraum2.Enabled = True
        End If

        If bolKnotenAufbau = False Then
            optInnerorts1.ForeColor = Drawing.Color.Red
            optInnerorts2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    ''' <summary>
    ''' Only optBallungsraum1 is wired. When the two buttons form a pair, any switch also changes
    ''' its Checked state, so one handler catches every change.
    ''' </summary>
    Private Sub optBallungsraum1_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
    Handles optBallungsraum1.CheckedChanged

        'Ballungsraum anlwählen
        If bolKnotenAufbau = False Then
            optBallungsraum1.ForeColor = Drawing.Color.Red
            optBallungsraum2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub optFahrzeugeingabe_CheckedChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) _
    Handles optFahrzeugeingabe1.CheckedChanged, optFahrzeugeingabe2.CheckedChanged
        'Fahrzeugeingabe Vorlagen wechseln
        InputRefresh()

        If bolKnotenAufbau = False Then
            optFahrzeugeingabe1.ForeColor = Drawing.Color.Red
            optFahrzeugeingabe2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub optR2Fahrsteifen_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
    Handles optR2Fahrsteifen1.CheckedChanged, optR2Fahrsteifen2.CheckedChanged

        'Verkehrslenkung sichtbar
        If optR2Fahrsteifen2.Checked Then
            txtR2Links.Visible = True
            txtR2Rechts.Visible = True
        Else
            txtR2Links.Visible = False
            txtR2Rechts.Visible = False
        End If

        If bolKnotenAufbau = False Then
            optR2Fahrsteifen1.ForeColor = Drawing.Color.Red
            optR2Fahrsteifen2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If



    End Sub

    Private Sub optR8Fahrsteifen_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
    Handles optR8Fahrsteifen1.CheckedChanged, optR8Fahrsteifen2.CheckedChanged

        'Verkehrslenkung sichtbar
        If optR8Fahrsteifen2.Checked Then
            txtR8Links.Visible = True
            txtR8Rechts.Visible = True
        Else
            txtR8Links.Visible = False
            txtR8Rechts.Visible = False
        End If

        If bolKnotenAufbau = False Then
            optR8Fahrsteifen1.ForeColor = Drawing.Color.Red
            optR8Fahrsteifen2.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub optR5Vorrang_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
    Handles optR5Vorrang1.CheckedChanged, optR5Vorrang2.CheckedChanged

        ' GetKreuzungsbilder runs on every change, during loading as well, so the pictures follow
        ' the loaded priority settings.
        GetKreuzungsbilder()

        If bolKnotenAufbau = False Then
            ' These priority buttons show a change with a red background rather than red text.
            optR5Vorrang1.BackColor = Drawing.Color.Red
            optR5Vorrang2.BackColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    Private Sub optR11Vorrang_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
    Handles optR11Vorrang1.CheckedChanged, optR11Vorrang2.CheckedChanged

        GetKreuzungsbilder()

        If bolKnotenAufbau = False Then
            optR11Vorrang1.BackColor = Drawing.Color.Red
            optR11Vorrang2.BackColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub optR3Vorrang_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
    Handles optR3Vorrang1.CheckedChanged


        If bolKnotenAufbau = False Then
            optR3Vorrang1.BackColor = Drawing.Color.Red
            optR3Vorrang2.BackColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub


    Private Sub optR9Vorrang_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
    Handles optR9Vorrang1.CheckedChanged


        If bolKnotenAufbau = False Then
            optR9Vorrang1.BackColor = Drawing.Color.Red
            optR9Vorrang2.BackColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub chkRXAufweitung_CheckedChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
    Handles chkR1Aufweitung.CheckedChanged, chkR3Aufweitung.CheckedChanged, _
            chkR7Aufweitung.CheckedChanged, chkR9Aufweitung.CheckedChanged


        If bolKnotenAufbau = False Then
            ' sender is typed as Object, so ForeColor is resolved late, at run time. The same
            ' handler serves every control listed in Handles.
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub cmbRXAufweitung_SelectedIndexChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) _
    Handles cmbR5Aufweitung.SelectedIndexChanged, cmbR11Aufweitung.SelectedIndexChanged


        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtRXPlaetze_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
    Handles txtR1Plaetze.TextChanged, txtR7Plaetze.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtRXPlaetze_KeyPress(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR1Plaetze.KeyPress, txtR7Plaetze.KeyPress


        ' Accepts digits and control keys such as Backspace and drops every other typed character.
        ' KeyPress sees only typed characters, so pasted text is not filtered here.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub chkRXInsel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkR3Insel.CheckedChanged, chkR6Insel.CheckedChanged, chkR9Insel.CheckedChanged, _
            chkR12Insel.CheckedChanged


        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXFahrrad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10Fahrrad.TextChanged, txtR11Fahrrad.TextChanged, txtR12Fahrrad.TextChanged, _
            txtR1Fahrrad.TextChanged, txtR2Fahrrad.TextChanged, txtR3Fahrrad.TextChanged, _
            txtR4Fahrrad.TextChanged, txtR5Fahrrad.TextChanged, txtR6Fahrrad.TextChanged, _
            txtR7Fahrrad.TextChanged, txtR8Fahrrad.TextChanged, txtR9Fahrrad.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXFahrrad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10Fahrrad.KeyPress, txtR11Fahrrad.KeyPress, txtR12Fahrrad.KeyPress, txtR1Fahrrad.KeyPress, _
            txtR2Fahrrad.KeyPress, txtR3Fahrrad.KeyPress, txtR4Fahrrad.KeyPress, txtR5Fahrrad.KeyPress, _
            txtR6Fahrrad.KeyPress, txtR7Fahrrad.KeyPress, txtR8Fahrrad.KeyPress, txtR9Fahrrad.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRXKFZeinspurig_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10KFZeinspurig.TextChanged, txtR11KFZeinspurig.TextChanged, txtR12KFZeinspurig.TextChanged, _
            txtR1KFZeinspurig.TextChanged, txtR2KFZeinspurig.TextChanged, txtR3KFZeinspurig.TextChanged, _
            txtR4KFZeinspurig.TextChanged, txtR5KFZeinspurig.TextChanged, txtR6KFZeinspurig.TextChanged, _
            txtR7KFZeinspurig.TextChanged, txtR8KFZeinspurig.TextChanged, txtR9KFZeinspurig.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXKFZeinspurig_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10KFZeinspurig.KeyPress, txtR11KFZeinspurig.KeyPress, txtR12KFZeinspurig.KeyPress, txtR1KFZeinspurig.KeyPress, _
            txtR2KFZeinspurig.KeyPress, txtR3KFZeinspurig.KeyPress, txtR4KFZeinspurig.KeyPress, txtR5KFZeinspurig.KeyPress, _
            txtR6KFZeinspurig.KeyPress, txtR7KFZeinspurig.KeyPress, txtR8KFZeinspurig.KeyPress, txtR9KFZeinspurig.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRXPKW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10PKW.TextChanged, txtR11PKW.TextChanged, txtR12PKW.TextChanged, _
            txtR1PKW.TextChanged, txtR2PKW.TextChanged, txtR3PKW.TextChanged, _
            txtR4PKW.TextChanged, txtR5PKW.TextChanged, txtR6PKW.TextChanged, _
            txtR7PKW.TextChanged, txtR8PKW.TextChanged, txtR9PKW.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXPKW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10PKW.KeyPress, txtR11PKW.KeyPress, txtR12PKW.KeyPress, txtR1PKW.KeyPress, _
            txtR2PKW.KeyPress, txtR3PKW.KeyPress, txtR4PKW.KeyPress, txtR5PKW.KeyPress, _
            txtR6PKW.KeyPress, txtR7PKW.KeyPress, txtR8PKW.KeyPress, txtR9PKW.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRXLKW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10LKW.TextChanged, txtR11LKW.TextChanged, txtR12LKW.TextChanged, _
            txtR1LKW.TextChanged, txtR2LKW.TextChanged, txtR3LKW.TextChanged, _
            txtR4LKW.TextChanged, txtR5LKW.TextChanged, txtR6LKW.TextChanged, _
            txtR7LKW.TextChanged, txtR8LKW.TextChanged, txtR9LKW.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXLKW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10LKW.KeyPress, txtR11LKW.KeyPress, txtR12LKW.KeyPress, txtR1LKW.KeyPress, _
            txtR2LKW.KeyPress, txtR3LKW.KeyPress, txtR4LKW.KeyPress, txtR5LKW.KeyPress, _
            txtR6LKW.KeyPress, txtR7LKW.KeyPress, txtR8LKW.KeyPress, txtR9LKW.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRXLKWlang_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10LKWlang.TextChanged, txtR11LKWlang.TextChanged, txtR12LKWlang.TextChanged, _
            txtR1LKWlang.TextChanged, txtR2LKWlang.TextChanged, txtR3LKWlang.TextChanged, _
            txtR4LKWlang.TextChanged, txtR5LKWlang.TextChanged, txtR6LKWlang.TextChanged, _
            txtR7LKWlang.TextChanged, txtR8LKWlang.TextChanged, txtR9LKWlang.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXLKWlang_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10LKWlang.KeyPress, txtR11LKWlang.KeyPress, txtR12LKWlang.KeyPress, txtR1LKWlang.KeyPress, _
            txtR2LKWlang.KeyPress, txtR3LKWlang.KeyPress, txtR4LKWlang.KeyPress, txtR5LKWlang.KeyPress, _
            txtR6LKWlang.KeyPress, txtR7LKWlang.KeyPress, txtR8LKWlang.KeyPress, txtR9LKWlang.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRXFahrzeug_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtR10Fahrzeug.TextChanged, txtR11Fahrzeug.TextChanged, txtR12Fahrzeug.TextChanged, _
            txtR1Fahrzeug.TextChanged, txtR2Fahrzeug.TextChanged, txtR3Fahrzeug.TextChanged, _
            txtR4Fahrzeug.TextChanged, txtR5Fahrzeug.TextChanged, txtR6Fahrzeug.TextChanged, _
            txtR7Fahrzeug.TextChanged, txtR8Fahrzeug.TextChanged, txtR9Fahrzeug.TextChanged

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If
    End Sub

    Private Sub txtRXFahrzeug_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtR10Fahrzeug.KeyPress, txtR11Fahrzeug.KeyPress, txtR12Fahrzeug.KeyPress, txtR1Fahrzeug.KeyPress, _
            txtR2Fahrzeug.KeyPress, txtR3Fahrzeug.KeyPress, txtR4Fahrzeug.KeyPress, txtR5Fahrzeug.KeyPress, _
            txtR6Fahrzeug.KeyPress, txtR7Fahrzeug.KeyPress, txtR8Fahrzeug.KeyPress, txtR9Fahrzeug.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps txtR2Links and txtR2Rechts summing to 100. An empty box is set to 50, and the value is
    ''' clamped to the range 0 to 100. Each assignment to Text raises TextChanged again, so the
    ''' handler runs once more with the new value. For example, typing 30 sets Rechts to 70, and the
    ''' Rechts handler then sets Links to 100 - 70 = 30 again.
    ''' </summary>
    Private Sub txtR2Links_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
 Handles txtR2Links.TextChanged
        If txtR2Links.Text = "" Then
            txtR2Links.Text = 50
        End If
        ' CDbl throws on text that is not a number. The KeyPress filter on these boxes lets only
        ' digits be typed.
        If CDbl(txtR2Links.Text) < 0 Then
            txtR2Links.Text = 0
        End If
        If CDbl(txtR2Links.Text) > 100 Then
            txtR2Links.Text = 100
        End If

        ' Setting the partner box raises its TextChanged handler, which works out this box's value
        ' from the partner's value.
        txtR2Rechts.Text = 100 - CDbl(txtR2Links.Text)

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtR2Rechts_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
Handles txtR2Rechts.TextChanged
        ' Same rule seen from the right-hand box: an empty box becomes 50, the value is clamped to
        ' 0 to 100, and Links receives the remainder.
        If txtR2Rechts.Text = "" Then
            txtR2Rechts.Text = 50
        End If
        If CDbl(txtR2Rechts.Text) < 0 Then
            txtR2Rechts.Text = 0
        End If
        If CDbl(txtR2Rechts.Text) > 100 Then
            txtR2Rechts.Text = 100
        End If

        txtR2Links.Text = 100 - CDbl(txtR2Rechts.Text)

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


    End Sub

    ''' <summary>
    ''' Same percentage pairing for approach 8: an empty box becomes 50, the value is clamped to 0
    ''' to 100, and Rechts receives 100 minus Links.
    ''' </summary>
    Private Sub txtR8Links_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
 Handles txtR8Links.TextChanged
        If txtR8Links.Text = "" Then
            txtR8Links.Text = 50
        End If
        If CDbl(txtR8Links.Text) < 0 Then
            txtR8Links.Text = 0
        End If
        If CDbl(txtR8Links.Text) > 100 Then
            txtR8Links.Text = 100
        End If

        txtR8Rechts.Text = 100 - CDbl(txtR8Links.Text)

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtR8Rechts_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
Handles txtR8Rechts.TextChanged
        ' Mirror of txtR8Links_TextChanged: Links receives 100 minus the clamped value of Rechts.
        If txtR8Rechts.Text = "" Then
            txtR8Rechts.Text = 50
        End If
        If CDbl(txtR8Rechts.Text) < 0 Then
            txtR8Rechts.Text = 0
        End If
        If CDbl(txtR8Rechts.Text) > 100 Then
            txtR8Rechts.Text = 100
        End If

        txtR8Links.Text = 100 - CDbl(txtR8Rechts.Text)

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If

    End Sub

    Private Sub txtR28LinksRechts_KeyPress(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.KeyPressEventArgs) _
Handles txtR2Rechts.KeyPress, txtR2Links.KeyPress, txtR8Links.KeyPress, txtR8Rechts.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces the parameter values with the defaults read from the database, in the same order as
    ''' the import path in timStart_Tick: empty the tables, read the parameters, then fill the five
    ''' groups of controls.
    ''' </summary>
    Private Sub butStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStandard.Click
        'Verkehrsstrom Standard einsetzen

        DBDatentableLeeren()

        modDatenlesen.DBDatenlesenParameter(intIDKnoten, dsKnoten, intArt)

        DatenlesenVGVerkehrsstrom()
        DatenlesenVGPKWEinheit()
        DatenlesenVGZeitluecke()
        DatenlesenVGWartezeit()
        DatenlesenVGVerzoegerung()


    End Sub

    Private Sub txtXPKWEinheit_Changed(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
Handles txtPKW.TextChanged, txtLKW.TextChanged, txtLKWlang.TextChanged, _
        txtFahrrad.TextChanged, txtMotorrad.TextChanged, txtFahrzeug.TextChanged


        ' Edits to the PKW unit factors mark the edited box red and call EnableDisable, like every
        ' other input.
        If bolKnotenAufbau = False Then
            sender.ForeColor = Drawing.Color.Red
            EnableDisable()
        End If


        Exit Sub


    End Sub

    Private Sub txtXPKWEinheit_KeyPress(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.KeyPressEventArgs) _
Handles txtPKW.KeyPress, txtLKW.KeyPress, txtLKWlang.KeyPress, _
        txtFahrrad.KeyPress, txtMotorrad.KeyPress, txtFahrzeug.KeyPress


        ' The implicit cast assumes the sender is a TextBox.
        Dim s As TextBox
        s = sender

        ' Accepts digits, control keys and a single comma, which is the decimal sign here. For
        ' example, after "1,2" another comma is refused, but a comma may still be typed at any
        ' position the first time.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
        ElseIf e.KeyChar = "," And s.Text.IndexOf(",") = -1 Then
        Else
            e.Handled = True
        End If

    End Sub


End Class
