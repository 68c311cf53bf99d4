' Drives the roundabout input form. The Load handler only starts timStart, and its first tick
' builds the result tables, reads the junction from the database or a file, fills the grids and
' then re-enables the main window. While bolAufbau or bolKnotenAufbau is True, the change handlers
' do not turn text red or enable butSchreiben, so values written by the loading code are not
' counted as edits. butSchreiben.Enabled serves as the unsaved-changes marker: saving clears it,
' and closing and printing check it. The arm-count combo keeps intOrgAnzahl, the arm data and the
' three roundabout pictures in step.
Imports Microsoft
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing bolFirstStart and stopping the timer on the first tick keep later ticks from
    ''' running the build again; by then Load has returned and the form exists.
    ''' </summary>
    Private Sub timStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStart.Tick

        If bolFirstStart = True Then
            bolFirstStart = False
            timStart.Stop()
            timStart.Enabled = False
            ' Stays True for the whole build so txtXWartezeit_Changed ignores values the readers
            ' put into the boxes; it is reset only on the success path, which the close check
            ' after LadenBeendet relies on.
            bolKnotenAufbau = True

            DropDownFillAnzahl()
            ' Setting the combo raises cmbAnzahlRelationen_ValueChanged; with 0 it changes no arm
            ' data and leaves intOrgAnzahl at 0.
            cmbAnzahlRelationen.Value = 0

            optFahrzeugeingabe1.Checked = True

            Me.picKreis.Image = My.Resources.KreisLeer
            Me.picKreis2.Image = My.Resources.KreisLeer
            Me.picKreis3.Image = My.Resources.KreisLeer

            ' The result tables are created in code, so this block may run only once per form;
            ' adding a second table with the same name to a data set throws.
            dsBemessungGesamt.Tables.Add("KreisBemessungGesamt")
            dsErgebnis.Tables.Add("Leistungsfaehigkeit")

            ' frmPrintKreis receives this same dsErgebnis object, so these column names and types
            ' are part of its input.
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("IDArm", System.Type.GetType("System.Int16"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("ArmName", System.Type.GetType("System.String"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFQE", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFQFG", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFQK", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFLE", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFLA", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFR", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFg", System.Type.GetType("System.Double"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFw", System.Type.GetType("System.Double"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFQUAL", System.Type.GetType("System.String"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFN95", System.Type.GetType("System.Double"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFN99", System.Type.GetType("System.Double"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("LFQA", System.Type.GetType("System.Int64"))
            dsErgebnis.Tables("Leistungsfaehigkeit").Columns.Add("Bemerkung", System.Type.GetType("System.String"))


            ' intArt 1 starts a new junction, imported from strDatei when bolKreuzungImport is set
            ' and otherwise read from the database; any other value opens an existing file.
            If intArt = 1 Then 'Neuer Knoten aufbauen
                Call Datenleeren()
                If bolKreuzungImport = True Then
                    If DSDatenlesen(strDatei, dsKnoten) = False Then
                        ' The form closes after LadenBeendet (bolKnotenAufbau stays True).
                        GoTo LadenBeendet
                    End If
                    Call DatenlesenVGPKWEinheit()
                    Call DatenlesenVGWartezeit()
                    Call Listfill()
                    Call Datenlesen()
                    Call DatenlesenImport()

                    MakeWriteBackAllBemessungGesamt()
                    Me.butSchreiben.Enabled = True

                    dgListeMakeFormat()
                    MakeErgebnisDaten()
                Else
                    ' The database branch reads with an empty ID and, unlike the file branches,
                    ' neither computes results nor calls dgListeMakeFormat.
                    intIDKnoten = ""

                    Call DBDatenlesen(intIDKnoten, dsKnoten, 1)

                    Call DatenlesenVGPKWEinheit()
                    Call DatenlesenVGWartezeit()
                    Call Listfill()
                    Call Datenlesen()
                End If
            Else 'Knoten aus Datei aufbauen
                Call Datenleeren()
                If DSDatenlesen(strDatei, dsKnoten) = False Then
                    GoTo LadenBeendet
                End If
                Call DatenlesenVGPKWEinheit()
                Call DatenlesenVGWartezeit()
                Call Listfill()
                Call Datenlesen()
                MakeWriteBackAllBemessungGesamt()
                dgListeMakeFormat()
                MakeErgebnisDaten()
            End If

            Call Listfill()

            ' Snapshot of dsKnoten taken after every reader has run and before any user edit.
            dsKnotenCopy = dsKnoten.Copy()

            Call MakeSelectionClear(True, True, True, True)

            ' Clears any change flag raised while loading, including the one the import branch set
            ' above, so a freshly opened form closes without the discard prompt.
            Me.butSchreiben.Enabled = False
            bolKnotenAufbau = False
            Me.Refresh()
            Application.DoEvents()

LadenBeendet:
            ' Reached both on success and on a failed file read, so the main window is re-enabled
            ' in either case.
            bolSYSKnotenGetOpen = False

            Application.DoEvents()
            If IsNothing(aktfrmHaupt) = False Then
                aktfrmHaupt.ResumeLayout()
                Application.DoEvents()
                aktfrmHaupt.Enabled = True
                Application.DoEvents()
            End If
            ' A file that could not be read closes the form, without asking as there is no input
            ' to discard. Only now: mono ignores Close while the MDI parent is disabled.
            If bolKnotenAufbau Then
                ' FormClosing prompts only while butSchreiben is enabled, so it is disabled before
                ' Close.
                Me.butSchreiben.Enabled = False
                Me.Close()
                Exit Sub
            End If
            Me.Focus()
            butBeenden.Focus()

            ' bolAufbau becomes False only here, so the TextChanged handlers, the arm-count combo
            ' and the option buttons treat changes as user edits only after the build has
            ' finished.
            bolAufbau = False
        End If
    End Sub

    Private Sub frmKnotenEingabe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All setup is deferred to timStart_Tick; without the running timer the form is never
        ' filled.
        timStart.Enabled = True
        timStart.Start()

    End Sub

    Private Sub frmKreisEingabe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With unsaved changes, Yes discards and disposes dsKnoten, while No, the default button,
        ' cancels the close and keeps the data; without changes dsKnoten is discarded without
        ' asking.
        If Me.butSchreiben.Enabled = True Then
            If MsgBox("Sie haben eine Eingabe verändert!" & ControlChars.CrLf & "Wollen Sie diese verwerfen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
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

    Private Sub butDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDrucken.Click
        Dim frm As frmPrintKreis
        ' At most one print form is opened under the parent; if one is already loaded the click
        ' does nothing.
        If FormIsLoaded("frmPrintKreis", Me.ParentForm) = False Then

            ' Unsaved edits are written into the data set first, after emptying every control on
            ' tabEinzelstroeme whose name starts with "tx".
            If Me.butSchreiben.Enabled = True Then
                For Each Ctrl1 As Control In Me.tabEinzelstroeme.Controls
                    If Ctrl1.Name.ToString.Substring(0, 2) = "tx" Then
                        Ctrl1.Text = ""
                    End If
                Next Ctrl1

                Call DSDatenschreiben()
            End If

            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            frm = New frmPrintKreis()
            frm.aktFRM = Me
            ' The print form gets references to this form's own data sets, so it reads exactly
            ' what is in memory here.
            frm.dsKnoten = Me.dsKnoten
            frm.dsErgebnis = Me.dsErgebnis
            frm.StartPosition = FormStartPosition.CenterParent
            frm.WindowState = System.Windows.Forms.FormWindowState.Normal
            ' ShowDialog blocks until the print form closes, so the wait cursor stays on for the
            ' whole time it is open.
            frm.ShowDialog()
            Me.Cursor = Windows.Forms.Cursors.Default

        End If

    End Sub

    Private Sub butBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Recomputes the result tables on demand; butSchreiben_Click runs the same computation
        ' before writing.
        Call MakeErgebnisDaten()
    End Sub

    Private Sub butSchreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSchreiben.Click

        ' The junction name is required because it becomes the suggested file name, for example
        ' "Ring A" suggests "Ring A.knx".
        If Me.txtKnotenpunkt.Text = "" Then
            MsgBox("Bitte tragen Sie einen Knotenpunkt ein!", MsgBoxStyle.Critical)
            txtKnotenpunkt.Focus()
        Else
            Dim sfdKnoten As New SaveFileDialog()
            sfdKnoten.Filter = "Knoten Kreis Dateien (*.knx)|*.knx"
            sfdKnoten.FilterIndex = 2
            sfdKnoten.RestoreDirectory = True
            sfdKnoten.FileName = Me.txtKnotenpunkt.Text & ".knx"

            If sfdKnoten.ShowDialog() = DialogResult.OK Then

                ' MakeErgebnisDaten and Datenschreiben run before AcceptChanges and the write, so
                ' their changes are part of the saved file.
                Call MakeErgebnisDaten()

                Call Datenschreiben()

                dsKnoten.AcceptChanges()
                ' WriteSchema stores the table structure in the same XML file, so it can be read
                ' back into a data set with its column types.
                dsKnoten.WriteXml(sfdKnoten.FileName, System.Data.XmlWriteMode.WriteSchema)
                ' Saving clears the change flag; cancelling the dialog leaves it set, so closing
                ' still asks.
                Me.butSchreiben.Enabled = False
            End If
        End If
    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
        Me.Close()
    End Sub

    Private Sub butStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStandard.Click

        ' Reloads the parameter tables from the database for the current intIDKnoten and intArt,
        ' then runs the same two readers as the build; butSchreiben is not enabled by this.
        Call DBDatentableLeeren()
        Call DBDatenlesenParameter(intIDKnoten, dsKnoten, intArt)

        Call DatenlesenVGPKWEinheit()
        Call DatenlesenVGWartezeit()

    End Sub

    Private Sub txtKnotenpunkt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKnotenpunkt.TextChanged
        ' Edits are flagged only after the build, but the caption is updated in both cases, so it
        ' also shows the loaded name.
        If bolAufbau = False Then
            sender.Appearance.ForeColor = Color.Red
            Me.butSchreiben.Enabled = True
        End If
        Text = "Kreis " & Me.txtKnotenpunkt.Text
    End Sub

    Private Sub txtDatengrundlage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatengrundlage.TextChanged
        If bolAufbau = False Then
            sender.Appearance.ForeColor = Color.Red
            Me.butSchreiben.Enabled = True
        End If
    End Sub

    Private Sub txtXWartezeit_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQNull.TextChanged, txtMueNull.TextChanged, txtWartezeit.TextChanged

        ' These boxes check bolKnotenAufbau rather than bolAufbau, so they start flagging changes
        ' as soon as the build resets that flag.
        If bolKnotenAufbau = False Then
            sender.ForeColor = System.Drawing.Color.Red
            Me.butSchreiben.Enabled = True
        End If

    End Sub

    Private Sub txtXWartezeit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQNull.KeyPress, txtMueNull.KeyPress

        Dim txtZeichen As TextBox = CType(sender, TextBox)

        ' Accepts digits, control keys such as Backspace, and one decimal comma: in "12,5" a
        ' second comma is rejected.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
        ElseIf e.KeyChar = "," And txtZeichen.Text.IndexOf(",") = -1 Then
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtXWartezeit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQNull.LostFocus, txtMueNull.LostFocus

        ' Val reads only a dot as the decimal point, so the comma is swapped first: "3,5" becomes
        ' 3.5 and is shown as 3.50 with the current culture's separator; text Val cannot read from
        ' its start becomes 0.00.
        sender.text = Format(Val(Replace(sender.Text, ",", ".")), "0.00")

    End Sub

    Private Sub txtWartezeit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWartezeit.KeyPress

        ' Only digits and control keys pass, so this box takes whole numbers.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
        Else
            e.Handled = True
        End If

    End Sub


    Private Sub cmbAnzahlRelationen_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnzahlRelationen.ValueChanged
        ' The whole handler runs inside Try; an exception in any step ends it silently and skips
        ' the steps after it, such as the picture update.
        Try
            ' bolReduzierung marks the ValueChanged raised by the reset further down; that event
            ' only clears the flag, so declining a reduction neither asks twice nor changes
            ' intOrgAnzahl.
            If bolReduzierung = True Then
                bolReduzierung = False

            Else
                ' A value of 0 or below changes no arm data but still becomes intOrgAnzahl and
                ' shows the empty picture.
                If Me.cmbAnzahlRelationen.Value > 0 Then
                    ' A larger count extends the data without asking; a value that is not larger
                    ' needs confirmation because, as the prompt says, the data of the dropped arms
                    ' is deleted.
                    If intOrgAnzahl < Me.cmbAnzahlRelationen.Value Then
                        Call makeAnzahlData(intOrgAnzahl, CType(Me.cmbAnzahlRelationen.Value, Int16))
                    Else
                        If MessageBox.Show("Wenn Sie die Anzahl der Kreisverkehrsarme reduzieren, werden die Daten der reduzierten Arme gelöscht." & vbCrLf & vbCrLf & " Wollen Sie dies tun?", "Reduzierung", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            Call makeAnzahlData(intOrgAnzahl, CType(Me.cmbAnzahlRelationen.Value, Int16))
                        Else
                            ' Example: going from 5 to 4 and answering No sets the flag and puts
                            ' the value back to 5; the event this raises returns at once, and
                            ' intOrgAnzahl stays 5.
                            bolReduzierung = True
                            Me.cmbAnzahlRelationen.Value = intOrgAnzahl
                            Exit Sub
                        End If

                    End If
                End If
                ' intOrgAnzahl keeps the last accepted count so the next change can compare the
                ' old and new values.
                intOrgAnzahl = CType(Me.cmbAnzahlRelationen.Value, Int16)


                If bolAufbau = False Then
                    sender.Appearance.ForeColor = Color.Red
                    Me.butSchreiben.Enabled = True

                    ' After a user change, the second cell of the first grid row is put into edit
                    ' mode so entry continues there.
                    Me.dgListe.ActiveRow = Me.dgListe.Rows(0)
                    Me.dgListe.ActiveCell = Me.dgListe.Rows(0).Cells(1)

                    Me.dgListe.PerformAction(UltraGridAction.EnterEditMode, False, False)
                End If

                ' Pictures exist for 3 to 8 arms; any other count shows the empty roundabout.
                Select Case intOrgAnzahl
                    Case 3
                        Me.picKreis.Image = My.Resources.Kreis3Arme
                        Me.picKreis2.Image = My.Resources.Kreis3Arme
                        Me.picKreis3.Image = My.Resources.Kreis3Arme
                    Case 4
                        Me.picKreis.Image = My.Resources.Kreis4Arme
                        Me.picKreis2.Image = My.Resources.Kreis4Arme
                        Me.picKreis3.Image = My.Resources.Kreis4Arme
                    Case 5
                        Me.picKreis.Image = My.Resources.Kreis5Arme
                        Me.picKreis2.Image = My.Resources.Kreis5Arme
                        Me.picKreis3.Image = My.Resources.Kreis5Arme
                    Case 6
                        Me.picKreis.Image = My.Resources.Kreis6Arme
                        Me.picKreis2.Image = My.Resources.Kreis6Arme
                        Me.picKreis3.Image = My.Resources.Kreis6Arme
                    Case 7
                        Me.picKreis.Image = My.Resources.Kreis7Arme
                        Me.picKreis2.Image = My.Resources.Kreis7Arme
                        Me.picKreis3.Image = My.Resources.Kreis7Arme
                    Case 8
                        Me.picKreis.Image = My.Resources.Kreis8Arme
                        Me.picKreis2.Image = My.Resources.Kreis8Arme
                        Me.picKreis3.Image = My.Resources.Kreis8Arme
                    Case Else
                        Me.picKreis.Image = My.Resources.KreisLeer
                        Me.picKreis2.Image = My.Resources.KreisLeer
                        Me.picKreis3.Image = My.Resources.KreisLeer
                End Select
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Both radio buttons share this handler, so a switch raises it twice, once for the button
    ''' losing the check and once for the one gaining it.
    ''' </summary>
    Private Sub optFahrzeugeingabe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFahrzeugeingabe2.CheckedChanged, optFahrzeugeingabe1.CheckedChanged

        If bolAufbau = False Then
            Call ListfillBemessungDetail()
            Me.butSchreiben.Enabled = True
        End If

        ' Selections are cleared even during the build, when the startup code checks
        ' optFahrzeugeingabe1.
        Call MakeSelectionClear(False, True, False, True)

        ' dgBemessungGesamt can be edited only while the second option is selected.
        If Me.optFahrzeugeingabe1.Checked = True Then
            Me.dgBemessungGesamt.Enabled = False
        Else
            Me.dgBemessungGesamt.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows in dgTest which relations in a copy of dsKnoten remain for the arm number R typed in
    ''' txtRelation, with arms numbered 1 to cmbAnzahlRelationen.Value; dsKnoten itself is not
    ''' changed.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        If Me.txtRelation.Text = " then" Then Exit Sub
        If Not IsNumeric(Me.txtRelation.Text) Then Exit Sub
        If Me.txtRelation.Text > Me.cmbAnzahlRelationen.Value Then
            Exit Sub
        End If

        Dim Row As DataRow
        Dim FoundRows() As DataRow
        Dim dsTest As New DataSet
        dsTest.Tables.Add("KnotenKreisRelationen")

        dsTest = dsKnoten.Copy

        Dim intRelation As Int64
        Dim intMaxRelation As Int64
        Dim intTestRelation As Int64
        Dim intArmVon As Int64
        Dim intArmZu As Int64

        intRelation = CType(txtRelation.Text, Int64)
        intMaxRelation = CType(cmbAnzahlRelationen.Value, Int64)

        intTestRelation = 0
        intArmVon = 0
        intArmZu = 0

        ' These passes remove every relation leaving R, the U-turn from R to R and every relation
        ' entering R; AcceptChanges after each pass removes the deleted rows from the table.
        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intRelation & " AND (IDArmVon <> IDArmZu)")
        For Each Row In FoundRows
            Row.Delete()
        Next Row

        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()

        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intRelation & " AND IDArmZu = " & intRelation)
        For Each Row In FoundRows
            Row.Delete()
        Next Row
        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()

        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("IDArmZu = " & intRelation & " AND (IDArmVon <> IDArmZu)")
        For Each Row In FoundRows
            Row.Delete()
        Next Row

        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()
        ' The arm after R wraps from the last arm to arm 1: with 4 arms and R = 4, the relations
        ' leaving arm 1 are removed.
        If intRelation = intMaxRelation Then
            intTestRelation = 1
        Else
            intTestRelation = intRelation + 1
        End If

        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intTestRelation & " AND (IDArmVon <> IDArmZu)")
        For Each Row In FoundRows
            Row.Delete()
        Next Row

        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()

        ' The arm before R wraps from 1 to the last arm: with 4 arms and R = 1, the relations
        ' entering arm 4 are removed.
        If intRelation = 1 Then
            intTestRelation = intMaxRelation
        Else
            intTestRelation = intRelation - 1
        End If

        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("IDArmZu = " & intTestRelation & " AND (IDArmVon <> IDArmZu)")
        For Each Row In FoundRows
            Row.Delete()
        Next Row

        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()
        FoundRows = dsTest.Tables("KnotenKreisRelationen").Select("", "IDPos")

        ' Of the remaining rows, a row with IDArmVon < IDArmZu stays only if R lies strictly
        ' between them; otherwise the range wraps and the row goes only when R lies strictly
        ' between IDArmZu and IDArmVon. With 4 arms and R = 2, 1 to 3 stays and 4 to 1 goes, while
        ' U-turns of other arms always stay.
        For Each Row In FoundRows

            intArmVon = 0
            intArmZu = 0

            intArmVon = CType(Row.Item("IDArmVon"), Int64)
            intArmZu = CType(Row.Item("IDArmZu"), Int64)

            If intArmVon < intArmZu Then
                If intRelation > intArmVon And intRelation < intArmZu Then

                Else
                    Row.Delete()
                End If
            Else
                If intRelation < intArmVon AndAlso intRelation > intArmZu Then
                    Row.Delete()
                End If
            End If

        Next Row

        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()
        ' The view is sorted by IDPos before it is bound to dgTest.
        dsTest.Tables("KnotenKreisRelationen").DefaultView.Sort = "IDPos"
        dsTest.Tables("KnotenKreisRelationen").AcceptChanges()

        dgTest.DataSource = dsTest.Tables("KnotenKreisRelationen").DefaultView

    End Sub
End Class
