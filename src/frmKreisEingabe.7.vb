' Recalculates passenger-car-equivalent flows for each turning relation of a roundabout and
' derives per-arm capacity, waiting time, queue length and quality results from them.
' MakeBemessungDetailCalc converts a relation's counts into RXFahrzeug and RXQE, then copies the
' vehicle total into the origin/destination matrix of KreisBemessungGesamt. MakeErgebnisDaten sums
' RXQE into entering, exiting and circulating flows per arm, using MakeErgebnisQk for the
' circulating part and FormelKreisWartezeit for the delay. The factors used come from the form's
' text boxes. DSDatenschreiben copies the same inputs back into the first row of the settings
' tables.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the relation row with the given IDPos, recomputes its total and equivalent flow from
    ''' the counts and the current input mode, and stores them. If no row has that IDPos, nothing
    ''' changes and the matrix is not updated.
    ''' </summary>
    Private Sub MakeBemessungDetailCalc(ByVal intIDPos As Long)

        Dim intRXFahrrad As Long = 0
        Dim intRXKFZeinspurig As Long = 0
        Dim intRXPKW As Long = 0
        Dim intRXLKW As Long = 0
        Dim intRXLKWlang As Long = 0
        Dim intRXFahrzeug As Long = 0
        Dim intRXQE As Long = 0

        Dim drBemessungDetail As DataRow
        Dim drBemessungDetails As DataRow()
        drBemessungDetails = dsKnoten.Tables("KnotenKreisRelationen").Select("IDPos = " & intIDPos)
        If drBemessungDetails.Length > 0 Then
            drBemessungDetail = drBemessungDetails(0)

            ' Missing counts count as 0, so a partly filled row still yields a total.
            If Not IsDBNull(drBemessungDetail("RXFahrrad")) Then intRXFahrrad = CLng(drBemessungDetail("RXFahrrad"))
            If Not IsDBNull(drBemessungDetail("RXKFZeinspurig")) Then intRXKFZeinspurig = CLng(drBemessungDetail("RXKFZeinspurig"))
            If Not IsDBNull(drBemessungDetail("RXPKW")) Then intRXPKW = CLng(drBemessungDetail("RXPKW"))
            If Not IsDBNull(drBemessungDetail("RXLKW")) Then intRXLKW = CLng(drBemessungDetail("RXLKW"))
            If Not IsDBNull(drBemessungDetail("RXLKWlang")) Then intRXLKWlang = CLng(drBemessungDetail("RXLKWlang"))
            If Not IsDBNull(drBemessungDetail("RXFahrzeug")) Then intRXFahrzeug = CLng(drBemessungDetail("RXFahrzeug"))
            If Not IsDBNull(drBemessungDetail("RXQE")) Then intRXQE = CLng(drBemessungDetail("RXQE"))

            ' In per-class mode the total is the plain sum of the class counts. The equivalent
            ' flow weights each class by its factor from the text boxes, which Visual Basic
            ' converts from text to numbers.
            If optFahrzeugeingabe1.Checked Then
                intRXFahrzeug = 0
                intRXFahrzeug = intRXFahrrad + intRXKFZeinspurig + intRXPKW + intRXLKW + intRXLKWlang
                intRXQE = 0
                ' Example: 100 cars with factor 1 and 10 trucks with factor 1.5 give RXFahrzeug
                ' 110 and RXQE round(100 + 15) = 115. Math.Round uses round-half-to-even by
                ' default, so 2.5 becomes 2.
                intRXQE = Math.Round((intRXFahrrad * txtFahrrad.Text) + (intRXKFZeinspurig * txtMotorrad.Text) + (intRXPKW * txtPKW.Text) + (intRXLKW * txtLKW.Text) + (intRXLKWlang * txtLKWlang.Text))
            Else
                ' In total-only mode the class counts are cleared so they cannot contradict the
                ' entered total. RXQE is then the total times the single txtFahrzeug factor.
                intRXFahrrad = 0
                intRXKFZeinspurig = 0
                intRXPKW = 0
                intRXLKW = 0
                intRXLKWlang = 0

                intRXQE = 0
                intRXQE = Math.Round((intRXFahrzeug * txtFahrzeug.Text))
            End If

            drBemessungDetail("RXFahrrad") = intRXFahrrad
            drBemessungDetail("RXKFZeinspurig") = intRXKFZeinspurig
            drBemessungDetail("RXPKW") = intRXPKW
            drBemessungDetail("RXLKW") = intRXLKW
            drBemessungDetail("RXLKWlang") = intRXLKWlang

            drBemessungDetail("RXFahrzeug") = intRXFahrzeug
            drBemessungDetail("RXQE") = intRXQE
            ' Commits the edits at once, so the row shows as unchanged afterwards rather than
            ' modified.
            dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()

            ' Keeps the overview matrix in step with the new vehicle total of this relation.
            MakeWriteBackBemessungGesamt(intIDPos)
        End If

    End Sub

    ''' <summary>
    ''' Copies the vehicle total of every relation into the matrix, one relation at a time. It does
    ''' nothing while intOrgAnzahl is 0.
    ''' </summary>
    Private Sub MakeWriteBackAllBemessungGesamt()
        If intOrgAnzahl = 0 Then Exit Sub
        Dim drBemessungDetail As DataRow
        For Each drBemessungDetail In dsKnoten.Tables("KnotenKreisRelationen").Rows
            MakeWriteBackBemessungGesamt(CType(drBemessungDetail("IDPos"), Long))
        Next
    End Sub

    ''' <summary>
    ''' Writes one relation's RXFahrzeug into the matrix cell whose row IDPos equals the origin arm
    ''' and whose column is named "Arm" plus the destination arm.
    ''' </summary>
    Private Sub MakeWriteBackBemessungGesamt(ByVal intIDPos As Long)

        Dim dr As DataRow()

        Dim intWert As Long = 0

        Dim intIDArmVon As Long = 0
        Dim intIDArmZu As Long = 0

        Dim drBemessungDetail As DataRow
        Dim drBemessungDetails As DataRow()
        drBemessungDetails = dsKnoten.Tables("KnotenKreisRelationen").Select("IDPos = " & intIDPos)
        If drBemessungDetails.Length > 0 Then
            drBemessungDetail = drBemessungDetails(0)
            ' Null values fall back to 0. A relation without arm IDs therefore targets row IDPos 0
            ' and column Arm0.
            If Not IsDBNull(drBemessungDetail("RXFahrzeug")) Then intWert = CLng(drBemessungDetail("RXFahrzeug"))
            If Not IsDBNull(drBemessungDetail("IDArmVon")) Then intIDArmVon = CLng(drBemessungDetail("IDArmVon"))
            If Not IsDBNull(drBemessungDetail("IDArmZu")) Then intIDArmZu = CLng(drBemessungDetail("IDArmZu"))

            dr = dsBemessungGesamt.Tables("KreisBemessungGesamt").Select("IDPos = " & intIDArmVon)
            If dr.Length > 0 Then
                drBemessungDetail = dr(0)
                ' Example: a relation from arm 2 to arm 3 with 250 vehicles sets column Arm3 of
                ' the row with IDPos 2 to 250. If no matrix row matches the origin arm, the value
                ' is dropped.
                drBemessungDetail("Arm" & intIDArmZu.ToString) = intWert
                dsBemessungGesamt.Tables("KreisBemessungGesamt").AcceptChanges()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the Leistungsfaehigkeit table in four passes over the arms in IDArm order. The passes
    ''' set names and pedestrian flow, then entering flow LFQE, then exiting flow LFQA, then
    ''' circulating flow, capacity, delay, quality and queue lengths. A final pass flags exits whose
    ''' flow reaches their capacity. Each pass updates only result rows whose IDArm already exists.
    ''' </summary>
    Private Sub MakeErgebnisDaten()
        Dim drErgebnis As DataRow

        bolErgebnisShowBemerkung = False

        Dim dr As DataRow()

        Dim dbW As Double = 0
        Dim dbRad As Double = 0

        Dim drKnotenKreisArm As DataRow
        Dim drKnotenKreisRelation As DataRow
        ' Arms without a name are skipped here, so their result rows keep their old name and
        ' pedestrian flow.
        For Each drKnotenKreisArm In dsKnoten.Tables("KnotenKreisArme").Select("", "IDArm")
            If Not IsDBNull(drKnotenKreisArm("ArmName")) Then
                dr = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm = " & drKnotenKreisArm("IDArm"))
                If dr.Length > 0 Then
                    drErgebnis = dr(0)
                    drErgebnis("ArmName") = drKnotenKreisArm("ArmName")

                    drErgebnis("LFQFG") = drKnotenKreisArm("ArmFussgaengerQFG")

                    dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()
                End If
            End If
        Next

        'LFQE's berechnen
        Dim intSumme As Long = 0
        ' LFQE is the sum of RXQE over every relation leaving this arm, U-turns included. Null
        ' RXQE adds nothing.
        For Each drKnotenKreisArm In dsKnoten.Tables("KnotenKreisArme").Select("", "IDArm")
            intSumme = 0
            For Each drKnotenKreisRelation In dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = " & drKnotenKreisArm("IDArm"), "IDPos")
                If Not IsDBNull(drKnotenKreisRelation("RXQE")) Then
                    intSumme += drKnotenKreisRelation("RXQE")
                End If
            Next
            dr = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm = " & drKnotenKreisArm("IDArm"))
            If dr.Length > 0 Then
                drErgebnis = dr(0)
                drErgebnis("LFQE") = intSumme
                dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()
            End If
        Next

        'LFQA's berechnen
        intSumme = 0
        For Each drKnotenKreisArm In dsKnoten.Tables("KnotenKreisArme").Select("", "IDArm")
            intSumme = 0
            ' LFQA is the mirror sum over relations arriving at this arm. It is compared with the
            ' exit capacity LFLA at the end.
            For Each drKnotenKreisRelation In dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmZu = " & drKnotenKreisArm("IDArm"), "IDPos")
                If Not IsDBNull(drKnotenKreisRelation("RXQE")) Then
                    intSumme += drKnotenKreisRelation("RXQE")
                End If
            Next
            dr = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm = " & drKnotenKreisArm("IDArm"))
            If dr.Length > 0 Then
                drErgebnis = dr(0)
                drErgebnis("LFQA") = intSumme
                dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()
            End If
        Next

        Dim intSumme_QK As Long = 0

        ' *************************************************
        ' w0 im Kreisverkehr
        ' *************************************************
        dbW = CDbl(txtWartezeit.Text)

        'LFQK
        For Each drKnotenKreisArm In dsKnoten.Tables("KnotenKreisArme").Select("", "IDArm")
            intSumme_QK = 0
            dbRad = 1

            ' The arm count from cmbAnzahlRelationen is passed as the highest arm number.
            ' MakeErgebnisQk uses it for wrap-around between the last arm and arm 1.
            MakeErgebnisQk(CType(drKnotenKreisArm("IDArm"), Long), CType(cmbAnzahlRelationen.Value, Long), intSumme_QK)

            dr = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm = " & drKnotenKreisArm("IDArm"))

            If dr.Length > 0 Then
                drErgebnis = dr(0)
                drErgebnis("LFQK") = intSumme_QK
                ' Circulating flow is limited to 0–1400 before use, which keeps the capacity term
                ' 1141 − 0.578·QK positive.
                If drErgebnis("LFQK") < 0 Then
                    drErgebnis("LFQK") = 0
                ElseIf drErgebnis("LFQK") > 1400 Then
                    drErgebnis("LFQK") = 1400
                End If

                drErgebnis("LFLA") = 1400

                ' Without pedestrians, exit capacity stays at 1400 and the cycle correction dbRad
                ' stays at 1. With pedestrians, exit capacity drops by their flow and dbRad may
                ' reduce entry capacity, but never raises it above the uncorrected value.
                If Not IsDBNull(drErgebnis("LFQFG")) Then
                    If drErgebnis("LFQFG") > 0 Then
                        drErgebnis("LFLA") = 1400 - drErgebnis("LFQFG")
                        'Korrekturfaktor Radverkehr
                        dbRad = (1119.5 - (0.715 * drErgebnis("LFQK")) - (0.644 * drErgebnis("LFQFG")) + (0.00073 * drErgebnis("LFQK") * drErgebnis("LFQFG"))) / (1069 - (0.65 * drErgebnis("LFQK")))
                        If dbRad > 1 Then dbRad = 1
                    End If
                End If

                ' Example: QK 0 gives entry capacity 1141. QK 1400 gives round(1141 − 809.2) =
                ' 332, before the cycle correction.
                drErgebnis("LFLE") = Math.Round(((1141 - (0.578 * drErgebnis("LFQK"))) * dbRad), 0)

                ' LFR is the capacity reserve of the entry. A negative value means the entering
                ' flow exceeds capacity.
                drErgebnis("LFR") = drErgebnis("LFLE") - drErgebnis("LFQE")

                ' Example: LFQE 570 against LFLE 1141 gives a utilization LFg of 0.5.
                drErgebnis("LFg") = Math.Round((drErgebnis("LFQE") / drErgebnis("LFLE")), 2)

                ' FormelKreisWartezeit returns −1 when capacity or flow is 0, which rounds to −1
                ' here.
                drErgebnis("LFw") = Math.Round(FormelKreisWartezeit(drErgebnis("LFLE"), drErgebnis("LFQE")), 0)

                ' Below full utilization, the rounded delay grades the entry: under 20 is "gut",
                ' under 45 is "ausreichend", otherwise "ungünstig". At LFg of 1 or more no delay
                ' is shown and the entry is marked overloaded. LFg is rounded, so 0.996 already
                ' counts as 1.00.
                If drErgebnis("LFg") < 1 Then
                    If drErgebnis("LFw") < 20 Then
                        drErgebnis("LFQUAL") = "gut"
                    ElseIf drErgebnis("LFw") < 45 Then
                        drErgebnis("LFQUAL") = "ausreichend"
                    Else
                        drErgebnis("LFQUAL") = "ungünstig"
                    End If
                Else
                    ' Clearing LFw here keeps a result from the overloaded case from being shown.
                    drErgebnis("LFw") = System.DBNull.Value
                    drErgebnis("LFQUAL") = "ÜBERLASTET"
                End If

                ' dbW and dbRad are reused for capacity and utilization. The next lines compute
                ' the 95 % and 99 % queue lengths, using −ln(1 − p) for p = 0.95 and 0.99.
                dbW = drErgebnis("LFLE")
                dbRad = drErgebnis("LFQE") / drErgebnis("LFLE")
                drErgebnis("LFN95") = dbW / 4 * (dbRad - 1 + Math.Sqrt(((1 - dbRad) ^ 2) + (8 * dbRad / dbW * -Math.Log(1 - 0.95))))
                ' The raw queue value is multiplied by 6 and rounded to one decimal before it is
                ' stored.
                drErgebnis("LFN95") = Math.Round((drErgebnis("LFN95") * 6), 1)

                drErgebnis("LFN99") = dbW / 4 * (dbRad - 1 + Math.Sqrt(((1 - dbRad) ^ 2) + (8 * dbRad / dbW * -Math.Log(1 - 0.99))))
                drErgebnis("LFN99") = Math.Round((drErgebnis("LFN99") * 6), 1)

                dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()

                ' The −1 sentinel for an arm with no entering flow first grades as "gut". It is
                ' cleared here afterwards and stays as a pending change, because AcceptChanges ran
                ' before this step.
                If Not IsDBNull(drErgebnis("LFw")) Then
                    If drErgebnis("LFw") < 0 Then
                        drErgebnis("LFw") = System.DBNull.Value
                    End If
                End If
            End If

        Next

        Dim intLFQA As Long = 0
        Dim intLFLA As Long = 0

        Dim intResult As Long = 0
        ' Flags each exit whose capacity LFLA minus exiting flow LFQA is 0 or less. A missing
        ' value counts as 0, so an arm without LFLA and without exiting flow is flagged too.
        For Each drErgebnis In dsErgebnis.Tables("Leistungsfaehigkeit").Select("", "IDArm")
            intLFLA = 0
            intLFQA = 0

            If Not IsDBNull(drErgebnis("LFLA")) Then intLFLA = CLng(drErgebnis("LFLA"))

            If Not IsDBNull(drErgebnis("LFQA")) Then intLFQA = CLng(drErgebnis("LFQA"))

            intResult = 0
            intResult = intLFLA - intLFQA

            ' One flagged arm is enough to show the second result grid.
            If intResult <= 0 Then
                bolErgebnisShowBemerkung = True
                drErgebnis("Bemerkung") = "Leistungsfähigkeit der Ausfahrt überschritten!"
            Else
                drErgebnis("Bemerkung") = System.DBNull.Value
            End If
        Next
        dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()

        ' The legend is placed 10 pixels below whichever result grid is visible.
        If bolErgebnisShowBemerkung = True Then
            dgErgebnis2.Visible = True
            picLegende.Top = dgErgebnis2.Top + dgErgebnis2.Height + 10
        Else
            dgErgebnis2.Visible = False
            picLegende.Top = dgErgebnis.Top + dgErgebnis.Height + 10
        End If

    End Sub

    ''' <summary>
    ''' Computes the circulating flow in front of the given arm into intQK. It works on a copy of
    ''' dsKnoten, so deleting relations there leaves the real data untouched. All relations starting
    ''' or ending at the arm are removed, as are those starting at the next arm and those ending at
    ''' the previous one, with wrap-around at intAktMax. The remaining relations are kept only if
    ''' their path around the circle passes the arm.
    ''' </summary>
    Private Sub MakeErgebnisQk(ByVal intAktRelation As Long, ByVal intAktMax As Long, ByRef intQK As Long)
        Dim dtKCC_tmp As DataSet
        Dim dr As DataRow
        Dim drs As DataRow()

        dtKCC_tmp = New DataSet
        ' Every deletion below targets this copy. Deleting from dsKnoten itself would wipe
        ' relations the later arms still need.
        dtKCC_tmp = dsKnoten.Copy

        Dim intAktRelation_Next As Long = 0
        Dim intAktRelationVon As Long = 0
        Dim intAktRelationZu As Long = 0

        'alle Relationen löschen, die von intAktRelation ausgehen
        drs = dtKCC_tmp.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intAktRelation & " AND (IDArmVon <> IDArmZu)")
        For Each dr In drs
            dr.Delete()
        Next
        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        'konflikte mit sich selbst loeschen
        drs = dtKCC_tmp.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intAktRelation & " AND IDArmZu = " & intAktRelation)
        For Each dr In drs
            dr.Delete()
        Next

        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        'alle Relationen löschen, die nach intAktRelation gehen
        drs = dtKCC_tmp.Tables("KnotenKreisRelationen").Select("IDArmZu = " & intAktRelation & " AND (IDArmVon <> IDArmZu)")
        For Each dr In drs
            dr.Delete()
        Next
        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        'konflikte relation + 1 loeschen
        If intAktRelation = intAktMax Then
            intAktRelation_Next = 1
        Else
            intAktRelation_Next = intAktRelation + 1
        End If
        ' Example with 4 arms and arm 4: the next arm wraps to 1. Relations from arm 1 are
        ' removed, because their traffic has not yet passed arm 4.
        drs = dtKCC_tmp.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intAktRelation_Next & " AND (IDArmVon <> IDArmZu)")
        For Each dr In drs
            dr.Delete()
        Next
        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        If intAktRelation = 1 Then
            intAktRelation_Next = intAktMax
        Else
            intAktRelation_Next = intAktRelation - 1
        End If
        ' Example with arm 1: the previous arm wraps to intAktMax. Relations into that arm are
        ' removed, because they leave the circle before arm 1.
        drs = dtKCC_tmp.Tables("KnotenKreisRelationen").Select("IDArmZu = " & intAktRelation_Next & " AND (IDArmVon <> IDArmZu)")
        For Each dr In drs
            dr.Delete()
        Next
        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        'linksabbieger rueber loeschen
        For Each dr In dtKCC_tmp.Tables("KnotenKreisRelationen").Select("", "IDPos")
            intAktRelationVon = 0
            intAktRelationZu = 0

            intAktRelationVon = dr("IDArmVon")
            intAktRelationZu = dr("IDArmZu")

            ' When Von is less than Zu, a relation is kept only if the arm lies strictly between
            ' them. Otherwise the path wraps past the last arm, and the relation is removed only
            ' when the arm lies strictly between Zu and Von. U-turns of other arms (Von = Zu) are
            ' therefore always kept. Example for arm 2 of 4: 1→3, 1→4, 4→3, 1→1 and 4→4 remain.
            If intAktRelationVon < intAktRelationZu Then
                'rechtsabbieger rueber
                If Not (((intAktRelation > intAktRelationVon) And (intAktRelation < intAktRelationZu))) Then
                    dr.Delete()
                End If
            Else
                'linksabbieger rueber
                If (intAktRelation < intAktRelationVon) AndAlso (intAktRelation > intAktRelationZu) Then
                    dr.Delete()
                End If
            End If
        Next
        dtKCC_tmp.Tables("KnotenKreisRelationen").AcceptChanges()

        'qk ermitteln
        intQK = 0
        ' The circulating flow is the RXQE sum of the relations left, with null values skipped.
        For Each dr In dtKCC_tmp.Tables("KnotenKreisRelationen").Select("", "IDPos")
            If Not IsDBNull(dr("RXQE")) Then
                intQK += dr("RXQE")
            End If
        Next

        dtKCC_tmp.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the mean waiting time in seconds for an entry with capacity mmy and flow q, both in
    ''' vehicles per hour. The result is the sum of sigma_1, k and the service time 1/mmy. The
    ''' optional intArt is not used in the calculation.
    ''' </summary>
    Public Function FormelKreisWartezeit(ByVal mmy As Single, ByVal q As Single, Optional ByVal intArt As Short = 0) As Double
        'variablendeklaration
        Dim sigma_1 As Single
        Dim sigma_2 As Single

        'Fahrzeugeingabe ist in Kfz/h
        Dim intFZzuF As Double = txtFahrzeug.Text

        'variablendeklaration ende
        Try

            ' Returns −1 when capacity or flow is 0. This prevents the divisions by q and by mmy
            ' further down.
            If (mmy = 0 And q > 0) Or (mmy > 0 And q = 0) Or (mmy = 0 And q = 0) Then
                Return -1
            End If

            ' Converts per hour to per second, so every time term comes out in seconds.
            mmy = mmy / 3600
            q = q / 3600

            'Korrekturfaktoren, die Einfluss auf die Kapazität haben
            Dim mmy0 As Single
            ' The reduced rates mmy0 and q0 scale the capacity and flow by the factors in
            ' txtMueNull and txtQNull. The value from txtWartezeit is converted to Long, so any
            ' decimal part of the duration is rounded off.
            mmy0 = mmy * txtMueNull.Text
            Dim q0 As Single
            q0 = q * txtQNull.Text

            'ermittlung von w0
            Dim intDauerGruenzeitStau As Single
            intDauerGruenzeitStau = CType(txtWartezeit.Text, Long)

            'variablendeklaration
            Dim A As Single
            Dim rho As Single
            Dim k As Single
            'variablendeklaration ende
            rho = 1 - ((mmy - mmy0 + q0) / q)
            k = q0 / (mmy0 * (mmy0 - q0))
            A = (1 / (mmy0 - q0)) * (((intDauerGruenzeitStau / 2) * (mmy - q) * rho) + (rho - ((mmy - mmy0 + q0) / mmy))) + k

            sigma_2 = ((2 * intDauerGruenzeitStau * rho) / (mmy0 - q0)) * ((q / mmy) - ((mmy - q) * k))
            sigma_1 = 0.5 * (Math.Sqrt((A ^ 2) + sigma_2) - A)
            ' Exceptions, such as text that is not a number, are rethrown unchanged to the caller.
            Return sigma_1 + k + (1 / mmy)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Each flag clears the active row, active cell and all selected rows, cells and columns of one
    ''' grid. bolErgebnis clears both result grids at once.
    ''' </summary>
    Private Sub MakeSelectionClear(ByVal bolListe As Boolean, ByVal bolBemessungGesamt As Boolean, ByVal bolBemessungDetail As Boolean, ByVal bolErgebnis As Boolean)

        If bolListe Then
            Me.dgListe.ActiveRow = Nothing
            Me.dgListe.ActiveCell = Nothing
            Me.dgListe.Selected.Rows.Clear()
            Me.dgListe.Selected.Cells.Clear()
            Me.dgListe.Selected.Columns.Clear()
        End If

        If bolBemessungGesamt Then
            Me.dgBemessungGesamt.ActiveRow = Nothing
            Me.dgBemessungGesamt.ActiveCell = Nothing
            Me.dgBemessungGesamt.Selected.Rows.Clear()
            Me.dgBemessungGesamt.Selected.Cells.Clear()
            Me.dgBemessungGesamt.Selected.Columns.Clear()
        End If

        If bolBemessungDetail Then
            Me.dgBemessungDetail.ActiveRow = Nothing
            Me.dgBemessungDetail.ActiveCell = Nothing
            Me.dgBemessungDetail.Selected.Rows.Clear()
            Me.dgBemessungDetail.Selected.Cells.Clear()
            Me.dgBemessungDetail.Selected.Columns.Clear()
        End If

        If bolErgebnis Then
            Me.dgErgebnis.ActiveRow = Nothing
            Me.dgErgebnis.ActiveCell = Nothing
            Me.dgErgebnis.Selected.Rows.Clear()
            Me.dgErgebnis.Selected.Cells.Clear()
            Me.dgErgebnis.Selected.Columns.Clear()

            Me.dgErgebnis2.ActiveRow = Nothing
            Me.dgErgebnis2.ActiveCell = Nothing
            Me.dgErgebnis2.Selected.Rows.Clear()
            Me.dgErgebnis2.Selected.Cells.Clear()
            Me.dgErgebnis2.Selected.Columns.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Returns exactly what DSDatenschreiben returns.
    ''' </summary>
    Private Function Datenschreiben() As Boolean

        Dim bolReturn As Boolean = False

        If DSDatenschreiben() Then
            bolReturn = True
        End If

        Return bolReturn

    End Function

    ''' <summary>
    ''' Copies the form inputs into the first row of the tables Knoten, KnotenKreis,
    ''' tblKnotenPKWEinheit and tblKnotenWartezeit. The rows are closed with EndEdit but not
    ''' accepted, so they remain marked as changed.
    ''' </summary>
    Private Function DSDatenschreiben() As Boolean
        Dim bolReturn As Boolean = False

        Dim dr As DataRow
        Dim cultVers As New System.Globalization.CultureInfo("en-US")

        ' Rows(0) requires each of these tables to hold at least one row, otherwise an exception
        ' is thrown.
        dr = dsKnoten.Tables("Knoten").Rows(0)

        dr.BeginEdit()
        dr("Knotenpunkt") = Me.txtKnotenpunkt.Text
        If Not IsDBNull(Me.txtDatengrundlage.Value) Then
            dr("Datengrundlage") = Me.txtDatengrundlage.Value
        Else
            dr("Datengrundlage") = System.DBNull.Value
        End If

        ' Datum and Zeit both get the current date and time.
        dr("Datum") = Now
        dr("Zeit") = Now

        If optFahrzeugeingabe1.Checked Then
            dr("Fahrzeugeingabe") = 1
        Else
            dr("Fahrzeugeingabe") = 2
        End If

        dr.EndEdit()

        dr = dsKnoten.Tables("KnotenKreis").Rows(0)
        dr.BeginEdit()
        dr("AnzahlRelationen") = cmbAnzahlRelationen.Value
        dr.EndEdit()


        dr = dsKnoten.Tables("tblKnotenPKWEinheit").Rows(0)
        dr.BeginEdit()
        dr("Fahrrad") = txtFahrrad.Text
        dr("Motorrad") = txtMotorrad.Text
        dr("PKW") = txtPKW.Text
        dr("LKW") = txtLKW.Text
        dr("LKWLang") = txtLKWlang.Text
        dr("Fahrzeug") = txtFahrzeug.Text
        dr.EndEdit()

        dr = dsKnoten.Tables("tblKnotenWartezeit").Rows(0)
        dr.BeginEdit()
        dr("Wartezeit") = txtWartezeit.Text
        dr("MueNull") = txtMueNull.Text
        dr("QNull") = txtQNull.Text
        dr.EndEdit()

        ' Reaching this point means every write succeeded. A failure throws before it, so the
        ' method returns True whenever it returns at all.
        bolReturn = True

        Return bolReturn

    End Function
End Class
