' Converts roundabout data held in the form's dataset dsKnoten into the intersection fields of the
' first Knoten row, editing that row in place. DatenlesenImport reads the arm count from
' KnotenKreis and rejects counts outside 3 to 4 by showing a message and calling LadenAbbrechen.
' It then sets the input-mode radio buttons from Knoten.Fahrzeugeingabe, sets the Kreuzung code,
' and copies arm names from KnotenKreisArme. Last, it fills twelve relation groups R1 to R12 from
' KnotenKreisRelationen. The radio button state set first decides, in every later relation block,
' whether the five per-class columns or the single total column are copied.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads rows from dsKnoten and writes to rowKnoten and the two Fahrzeugeingabe radio buttons.
    ''' An arm count outside 3 to 4 ends the method before any of these are touched.
    ''' </summary>
    Private Sub DatenlesenImport()

		' Stays 0 when KnotenKreis has no row or its AnzahlRelationen is DBNull, so the "fewer
		' than 3" branch below also covers missing data.
		Dim nAnzahlArme As Short = 0
		Dim i As Short

		' Only the first KnotenKreis row is read; any further rows are ignored.
		If dsKnoten.Tables("KnotenKreis").Rows.Count > 0 Then

			Dim rowKnotenKreis As DataRow
			rowKnotenKreis = dsKnoten.Tables("KnotenKreis").Rows(0)

			If Not IsDBNull(rowKnotenKreis.Item("AnzahlRelationen")) Then
				' CShort throws if the stored value cannot be converted or does not fit a Short,
				' so such data ends the method with an exception rather than the message.
				nAnzahlArme = CShort(rowKnotenKreis.Item("AnzahlRelationen"))
			End If
		End If

		' Four arms is the upper limit because the target layout has name and relation slots for
		' arms 1 to 4 only. For example, 5 arms shows this message and aborts.
		If (nAnzahlArme > 4) Then
			MessageBox.Show("Der Kreisverkehr hat " & nAnzahlArme & " Arme und kann daher nicht in eine Kreuzung umgewandelt werden.", "Umwandlung nicht möglich!", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
			' Aborts the load and returns immediately, so no field of the Knoten row is modified
			' for a rejected roundabout.
			LadenAbbrechen()
			Exit Sub
		ElseIf (nAnzahlArme < 3) Then
			' Reached for 0, 1 or 2, which includes the default 0 when the count was missing. The
			' message therefore speaks of a count that could not be read.
			MessageBox.Show("Der Anzahl der Kreisverkehrsarme konnte nicht ausgelesen werden.", "Umwandlung nicht möglich!", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
			LadenAbbrechen()
			Exit Sub
		End If

		' If Knoten has no row, the method ends without writing anything, even though the arm
		' count was valid.
		If dsKnoten.Tables("Knoten").Rows.Count > 0 Then

			Dim rowKnoten As DataRow
			rowKnoten = dsKnoten.Tables("Knoten").Rows(0)

			' A DBNull mode leaves both radio buttons as they already are. The relation blocks
			' below then follow whichever option was checked before this call.
			If Not IsDBNull(rowKnoten.Item("Fahrzeugeingabe")) Then
				' Any value other than 1 selects the second option, for example 0 or 2. This must
				' run before the relation blocks because they read optFahrzeugeingabe1.Checked.
				If (rowKnoten.Item("Fahrzeugeingabe") = 1) Then
					optFahrzeugeingabe1.Checked = True
				Else
					optFahrzeugeingabe2.Checked = True
				End If
			End If

			' Three arms gives Kreuzung 2 and four arms gives Kreuzung 1. No other count can reach
			' here after the checks above.
			Select Case (nAnzahlArme)
				Case 3
					rowKnoten.Item("Kreuzung") = 2
				Case 4
					rowKnoten.Item("Kreuzung") = 1
			End Select

			Dim arrSelRow() As DataRow

			Dim rowKnotenKreisArme As DataRow
			' Arm i writes its name to slot R(3*i-1)Name. For example, arm 3 gives 3*3-1 = 8, so
			' R8Name. That is the middle entry of the three relation slots that start at that arm
			' below.
			For i = 1 To nAnzahlArme
				' Looks up each arm by its IDArm value, not by row position. Arms with no matching
				' row are skipped and their name slot is left unchanged.
				arrSelRow = dsKnoten.Tables("KnotenKreisArme").Select("IDArm=" & i)
				' When several rows share an IDArm, only the first returned by Select is used.
				If arrSelRow.Length > 0 Then
					rowKnotenKreisArme = arrSelRow(0)

					' A DBNull ArmName keeps the existing name in the target slot rather than
					' clearing it.
					Select Case (i)
						Case 1
							If Not IsDBNull(rowKnotenKreisArme.Item("ArmName")) Then
								rowKnoten.Item("R2Name") = rowKnotenKreisArme.Item("ArmName")
							End If
						Case 2
							If Not IsDBNull(rowKnotenKreisArme.Item("ArmName")) Then
								rowKnoten.Item("R5Name") = rowKnotenKreisArme.Item("ArmName")
							End If
						Case 3
							If Not IsDBNull(rowKnotenKreisArme.Item("ArmName")) Then
								rowKnoten.Item("R8Name") = rowKnotenKreisArme.Item("ArmName")
							End If
						Case 4
							If Not IsDBNull(rowKnotenKreisArme.Item("ArmName")) Then
								rowKnoten.Item("R11Name") = rowKnotenKreisArme.Item("ArmName")
							End If
					End Select
				End If
			Next i

			' von Arm 1 nach Arm 4
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 4")
			' Arm 1 to arm 4 fills R1. Each block runs only when exactly one relation row matches.
			' With no match or with duplicates, that block's six target columns keep their
			' previous values and are not reset to 0.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				' All six columns of the slot are zeroed first. This means the mode not selected
				' ends at 0, and a DBNull source column also leaves 0. For example, in
				' single-total mode R1Fahrrad through R1LKWlang become 0 and only R1Fahrzeug
				' receives a value.
				rowKnoten.Item("R1Fahrrad") = 0
				rowKnoten.Item("R1KFZeinspurig") = 0
				rowKnoten.Item("R1PKW") = 0
				rowKnoten.Item("R1LKW") = 0
				rowKnoten.Item("R1LKWlang") = 0
				rowKnoten.Item("R1Fahrzeug") = 0

				' Per-class mode copies the five vehicle-class columns RXFahrrad to RXLKWlang and
				' leaves R1Fahrzeug at 0.
				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R1Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R1KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R1PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R1LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R1LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					' Total mode copies the single RXFahrzeug column and leaves the five class
					' columns at 0.
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R1Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 1 nach Arm 3
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 3")
			' Arm 1 to arm 3 fills R2. It uses the same zero-then-copy pattern and the same
			' exactly-one-row rule as the R1 block.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R2Fahrrad") = 0
				rowKnoten.Item("R2KFZeinspurig") = 0
				rowKnoten.Item("R2PKW") = 0
				rowKnoten.Item("R2LKW") = 0
				rowKnoten.Item("R2LKWlang") = 0
				rowKnoten.Item("R2Fahrzeug") = 0


				' The mode test is repeated per block, so all twelve slots follow one radio button
				' state.
				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R2Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R2KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R2PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R2LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R2LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R2Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 1 nach Arm 2
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 2")
			' Arm 1 to arm 2 fills R3, completing slots R1 to R3 for relations that start at arm
			' 1. The targets run in the order 4, 3, 2.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R3Fahrrad") = 0
				rowKnoten.Item("R3KFZeinspurig") = 0
				rowKnoten.Item("R3PKW") = 0
				rowKnoten.Item("R3LKW") = 0
				rowKnoten.Item("R3LKWlang") = 0
				rowKnoten.Item("R3Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R3Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R3KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R3PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R3LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R3LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R3Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 2 nach Arm 1
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 1")
			' Arm 2 to arm 1 fills R4. Each starting arm owns three consecutive slots, and its
			' targets begin at the cyclically preceding arm and then count down. For arm 2 the
			' order is 1, 4, 3, giving R4, R5, R6.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R4Fahrrad") = 0
				rowKnoten.Item("R4KFZeinspurig") = 0
				rowKnoten.Item("R4PKW") = 0
				rowKnoten.Item("R4LKW") = 0
				rowKnoten.Item("R4LKWlang") = 0
				rowKnoten.Item("R4Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R4Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R4KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R4PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R4LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R4LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R4Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 2 nach Arm 4
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 4")
			' Arm 2 to arm 4 fills R5. With a three-arm roundabout this row would only exist if
			' the relation table holds entries for arm 4; otherwise R5 keeps its earlier values.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R5Fahrrad") = 0
				rowKnoten.Item("R5KFZeinspurig") = 0
				rowKnoten.Item("R5PKW") = 0
				rowKnoten.Item("R5LKW") = 0
				rowKnoten.Item("R5LKWlang") = 0
				rowKnoten.Item("R5Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R5Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R5KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R5PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R5LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R5LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R5Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 2 nach Arm 3
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 3")
			' Arm 2 to arm 3 fills R6, the last slot for relations starting at arm 2.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R6Fahrrad") = 0
				rowKnoten.Item("R6KFZeinspurig") = 0
				rowKnoten.Item("R6PKW") = 0
				rowKnoten.Item("R6LKW") = 0
				rowKnoten.Item("R6LKWlang") = 0
				rowKnoten.Item("R6Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R6Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R6KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R6PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R6LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R6LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R6Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 3 nach Arm 2
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 2")
			' Arm 3 to arm 2 fills R7, the first of slots R7 to R9 for relations starting at arm
			' 3. The targets run in the order 2, 1, 4.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R7Fahrrad") = 0
				rowKnoten.Item("R7KFZeinspurig") = 0
				rowKnoten.Item("R7PKW") = 0
				rowKnoten.Item("R7LKW") = 0
				rowKnoten.Item("R7LKWlang") = 0
				rowKnoten.Item("R7Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R7Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R7KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R7PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R7LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R7LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R7Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If


			' von Arm 3 nach Arm 1
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 1")
			' Arm 3 to arm 1 fills R8. R8 is also the slot whose name comes from arm 3 in the name
			' loop above.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R8Fahrrad") = 0
				rowKnoten.Item("R8KFZeinspurig") = 0
				rowKnoten.Item("R8PKW") = 0
				rowKnoten.Item("R8LKW") = 0
				rowKnoten.Item("R8LKWlang") = 0
				rowKnoten.Item("R8Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R8Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R8KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R8PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R8LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R8LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R8Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 3 nach Arm 4
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 4")
			' Arm 3 to arm 4 fills R9. For a three-arm source without arm 4 relations, this slot
			' is left unchanged.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R9Fahrrad") = 0
				rowKnoten.Item("R9KFZeinspurig") = 0
				rowKnoten.Item("R9PKW") = 0
				rowKnoten.Item("R9LKW") = 0
				rowKnoten.Item("R9LKWlang") = 0
				rowKnoten.Item("R9Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R9Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R9KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R9PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R9LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R9LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R9Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 4 nach Arm 3
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 3")
			' Arm 4 to arm 3 fills R10, the first of slots R10 to R12 for arm 4. The targets run
			' in the order 3, 2, 1.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R10Fahrrad") = 0
				rowKnoten.Item("R10KFZeinspurig") = 0
				rowKnoten.Item("R10PKW") = 0
				rowKnoten.Item("R10LKW") = 0
				rowKnoten.Item("R10LKWlang") = 0
				rowKnoten.Item("R10Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R10Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R10KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R10PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R10LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R10LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R10Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 4 nach Arm 2
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 2")
			' Arm 4 to arm 2 fills R11. R11 is also the slot that received arm 4's name in the
			' name loop.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R11Fahrrad") = 0
				rowKnoten.Item("R11KFZeinspurig") = 0
				rowKnoten.Item("R11PKW") = 0
				rowKnoten.Item("R11LKW") = 0
				rowKnoten.Item("R11LKWlang") = 0
				rowKnoten.Item("R11Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R11Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R11KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R11PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R11LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R11LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R11Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

			' von Arm 4 nach Arm 1
			arrSelRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 1")
			' Arm 4 to arm 1 fills R12, the last of the twelve slots. After this block rowKnoten
			' holds the converted values.
			If arrSelRow.Length = 1 Then

				Dim rowKnotenKreisRelation As DataRow
				rowKnotenKreisRelation = arrSelRow(0)

				rowKnoten.Item("R12Fahrrad") = 0
				rowKnoten.Item("R12KFZeinspurig") = 0
				rowKnoten.Item("R12PKW") = 0
				rowKnoten.Item("R12LKW") = 0
				rowKnoten.Item("R12LKWlang") = 0
				rowKnoten.Item("R12Fahrzeug") = 0

				If optFahrzeugeingabe1.Checked Then

					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrrad")) Then
						rowKnoten.Item("R12Fahrrad") = rowKnotenKreisRelation.Item("RXFahrrad")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXKFZeinspurig")) Then
						rowKnoten.Item("R12KFZeinspurig") = rowKnotenKreisRelation.Item("RXKFZeinspurig")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXPKW")) Then
						rowKnoten.Item("R12PKW") = rowKnotenKreisRelation.Item("RXPKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKW")) Then
						rowKnoten.Item("R12LKW") = rowKnotenKreisRelation.Item("RXLKW")
					End If
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXLKWlang")) Then
						rowKnoten.Item("R12LKWlang") = rowKnotenKreisRelation.Item("RXLKWlang")
					End If

				Else
					If Not IsDBNull(rowKnotenKreisRelation.Item("RXFahrzeug")) Then
						rowKnoten.Item("R12Fahrzeug") = rowKnotenKreisRelation.Item("RXFahrzeug")
					End If
				End If

			End If

		End If


    End Sub


End Class
