' Copies traffic counts from a single imported node record into the roundabout form's arm and
' relation tables. DatenlesenImport reads the first row of the Knoten table and uses its Kreuzung
' field to choose four or three arms. It then writes arm names into KnotenKreisArme and fills
' twelve KnotenKreisRelationen rows from the numbered field groups R1 to R12. Each relation row is
' zeroed, then filled either per vehicle class or with one total depending on optFahrzeugeingabe1,
' committed with AcceptChanges and passed by IDPos to MakeBemessungDetailCalc. The arm and
' relation rows must already exist in dsKnoten, because nothing here adds rows.
Option Strict Off
Imports System.Data.SqlClient
Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs straight through without input or result: all effects are edits to dsKnoten rows, the
    ''' arm-count combo and the MakeBemessungDetailCalc calls, in the fixed order arms first, then
    ''' relations 1→4 through 4→1.
    ''' </summary>
    Private Sub DatenlesenImport()
        ' An empty Knoten table makes the whole method a no-op; only row 0 is ever read, so
        ' further Knoten rows are ignored.
        If dsKnoten.Tables("Knoten").Rows.Count > 0 Then
            Dim drKnoten As DataRow
            Dim drRelation As DataRow
            Dim drRelationen() As DataRow
            With cmbAnzahlRelationen
                drKnoten = dsKnoten.Tables("Knoten").Rows(0)
                ' When Kreuzung is DBNull the combo is left as it was, so the arm loop below uses
                ' whatever arm count the form already showed.
                If Not IsDBNull(drKnoten("Kreuzung")) Then
                    ' With Option Strict Off this Object-to-1 comparison is late bound; a value of
                    ' 1 selects four arms and any other non-null value selects three.
                    If drKnoten("Kreuzung") = 1 Then
                        .Value = 4
                    Else
                        .Value = 3
                    End If
                End If
            End With
            ' The upper bound is read once when the loop starts. With three arms, the arm 4 row in
            ' KnotenKreisArme keeps its old name and pedestrian values.
            For intArm As Int16 = 1 To cmbAnzahlRelationen.Value
                'Auslesen der DefaultWerte
                drRelationen = dsKnoten.Tables("KnotenKreisArme").Select("IDArm=" & CType(intArm, String))
                If drRelationen.Length > 0 Then
                    ' If several rows share an IDArm, only the first returned by Select is
                    ' updated.
                    drRelation = drRelationen(0)
                    drRelation.BeginEdit()
                    ' Clearing the name first means a DBNull source field leaves an empty name
                    ' instead of the previous one.
                    drRelation("ArmName") = ""
                    ' Arm i takes its name from field R(3i−1)Name: arm 1→R2, arm 2→R5, arm 3→R8,
                    ' arm 4→R11. Below, these are the same numbers used for the movements 1→3,
                    ' 2→4, 3→1 and 4→2, so each arm is named from the field group of its movement
                    ' to the opposite arm.
                    Select Case intArm
                        Case 1
                            If Not IsDBNull(drKnoten("R2Name")) Then drRelation("ArmName") = drKnoten("R2Name")
                        Case 2
                            If Not IsDBNull(drKnoten("R5Name")) Then drRelation("ArmName") = drKnoten("R5Name")
                        Case 3
                            If Not IsDBNull(drKnoten("R8Name")) Then drRelation("ArmName") = drKnoten("R8Name")
                        Case 4
                            If Not IsDBNull(drKnoten("R11Name")) Then drRelation("ArmName") = drKnoten("R11Name")
                    End Select

                    ' The import supplies no pedestrian data, so both pedestrian fields are reset
                    ' to 0 for every arm that is handled.
                    drRelation("ArmFussgaenger") = 0
                    drRelation("ArmFussgaengerQFG") = 0
                    drRelation.EndEdit()
                    ' AcceptChanges applies to the whole table, so every row, including ones
                    ' edited elsewhere, is marked Unchanged. A later DataAdapter update would then
                    ' not see these values as modifications.
                    dsKnoten.Tables("KnotenKreisArme").AcceptChanges()
                End If
            Next

            ' Twelve blocks follow, one per ordered pair of different arms. Source field group n
            ' equals 3×(from arm−1) plus the block's position within that arm: from arm 1 the
            ' targets 4, 3, 2 use R1, R2, R3, and so on up to R12 for 4→1.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 4")
            ' Exactly one matching row is required; no match or duplicate matches skip the block,
            ' so the row keeps its previous counts and no calculation runs for it.
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                ' Every count column is zeroed first, so a DBNull field in the Knoten row ends up
                ' as 0 rather than a stale value.
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                ' With optFahrzeugeingabe1 checked, the five class counts are copied and the total
                ' RXFahrzeug stays 0; otherwise only the total is copied and the classes stay 0.
                ' Example: R1PKW=120, R1LKW=15, R1Fahrzeug=140 gives RXPKW 120, RXLKW 15,
                ' RXFahrzeug 0 in the first mode, and RXFahrzeug 140 with all classes 0 in the
                ' second.
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R1Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R1Fahrrad")
                    If Not IsDBNull(drKnoten("R1KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R1KFZeinspurig")
                    If Not IsDBNull(drKnoten("R1PKW")) Then drRelation("RXPKW") = drKnoten("R1PKW")
                    If Not IsDBNull(drKnoten("R1LKW")) Then drRelation("RXLKW") = drKnoten("R1LKW")
                    If Not IsDBNull(drKnoten("R1LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R1LKWlang")
                    drRelation("RXFahrzeug") = 0
                    ' RXQE is set to 0 in both modes; the import never provides a value for it.
                    drRelation("RXQE") = 0
                Else
                    ' The class columns are already 0 from the reset above, so in this mode only
                    ' RXFahrzeug can receive data.
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R1Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R1Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                ' The row is committed before the calculation, so it is Unchanged when
                ' MakeBemessungDetailCalc runs.
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                ' The calculation is called only after every column of this row is set, so it
                ' receives the imported counts by IDPos. The calls happen one after another in
                ' block order.
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' The movement from arm 1 to arm 3 reads group R2, the same group that supplied arm
            ' 1's name.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 3")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    ' Each class copy is guarded separately, so a partly filled record keeps 0 for
                    ' its null classes and the real value for the others.
                    If Not IsDBNull(drKnoten("R2Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R2Fahrrad")
                    If Not IsDBNull(drKnoten("R2KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R2KFZeinspurig")
                    If Not IsDBNull(drKnoten("R2PKW")) Then drRelation("RXPKW") = drKnoten("R2PKW")
                    If Not IsDBNull(drKnoten("R2LKW")) Then drRelation("RXLKW") = drKnoten("R2LKW")
                    If Not IsDBNull(drKnoten("R2LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R2LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    ' In total mode only R2Fahrzeug is read; R2's class fields are ignored even
                    ' when filled.
                    If Not IsDBNull(drKnoten("R2Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R2Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' The movement from arm 1 to arm 2 reads group R3, the last group for source arm 1.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 1 AND IDArmZu = 2")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    ' The same per-field DBNull guard applies here: any class left null in R3
                    ' stays at 0 from the reset.
                    If Not IsDBNull(drKnoten("R3Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R3Fahrrad")
                    If Not IsDBNull(drKnoten("R3KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R3KFZeinspurig")
                    If Not IsDBNull(drKnoten("R3PKW")) Then drRelation("RXPKW") = drKnoten("R3PKW")
                    If Not IsDBNull(drKnoten("R3LKW")) Then drRelation("RXLKW") = drKnoten("R3LKW")
                    If Not IsDBNull(drKnoten("R3LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R3LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R3Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R3Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' The source arm 2 groups start here: R4 for 2→1, then R5 for 2→4 and R6 for 2→3.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 1")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    ' Values are assigned as Object under Option Strict Off, so any conversion to
                    ' the column type happens when the DataRow stores the value.
                    If Not IsDBNull(drKnoten("R4Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R4Fahrrad")
                    If Not IsDBNull(drKnoten("R4KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R4KFZeinspurig")
                    If Not IsDBNull(drKnoten("R4PKW")) Then drRelation("RXPKW") = drKnoten("R4PKW")
                    If Not IsDBNull(drKnoten("R4LKW")) Then drRelation("RXLKW") = drKnoten("R4LKW")
                    If Not IsDBNull(drKnoten("R4LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R4LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R4Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R4Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 2→4 reads group R5, the same group that supplied arm 2's name.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 4")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R5Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R5Fahrrad")
                    If Not IsDBNull(drKnoten("R5KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R5KFZeinspurig")
                    If Not IsDBNull(drKnoten("R5PKW")) Then drRelation("RXPKW") = drKnoten("R5PKW")
                    If Not IsDBNull(drKnoten("R5LKW")) Then drRelation("RXLKW") = drKnoten("R5LKW")
                    If Not IsDBNull(drKnoten("R5LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R5LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    ' Example in total mode: R5Fahrzeug=300 gives RXFahrzeug 300 and leaves every
                    ' class at 0.
                    If Not IsDBNull(drKnoten("R5Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R5Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 2→3 reads group R6, the last group for source arm 2.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 2 AND IDArmZu = 3")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    ' An unchecked optFahrzeugeingabe1 means none of these R6 class fields are
                    ' read.
                    If Not IsDBNull(drKnoten("R6Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R6Fahrrad")
                    If Not IsDBNull(drKnoten("R6KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R6KFZeinspurig")
                    If Not IsDBNull(drKnoten("R6PKW")) Then drRelation("RXPKW") = drKnoten("R6PKW")
                    If Not IsDBNull(drKnoten("R6LKW")) Then drRelation("RXLKW") = drKnoten("R6LKW")
                    If Not IsDBNull(drKnoten("R6LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R6LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R6Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R6Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' The source arm 3 groups start here: R7 for 3→2, R8 for 3→1 and R9 for 3→4.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 2")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R7Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R7Fahrrad")
                    If Not IsDBNull(drKnoten("R7KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R7KFZeinspurig")
                    If Not IsDBNull(drKnoten("R7PKW")) Then drRelation("RXPKW") = drKnoten("R7PKW")
                    If Not IsDBNull(drKnoten("R7LKW")) Then drRelation("RXLKW") = drKnoten("R7LKW")
                    If Not IsDBNull(drKnoten("R7LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R7LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R7Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R7Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 3→1 reads group R8, the same group that supplied arm 3's name.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 1")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R8Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R8Fahrrad")
                    If Not IsDBNull(drKnoten("R8KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R8KFZeinspurig")
                    If Not IsDBNull(drKnoten("R8PKW")) Then drRelation("RXPKW") = drKnoten("R8PKW")
                    If Not IsDBNull(drKnoten("R8LKW")) Then drRelation("RXLKW") = drKnoten("R8LKW")
                    If Not IsDBNull(drKnoten("R8LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R8LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    ' Only R8Fahrzeug is read in total mode; a DBNull there leaves RXFahrzeug at
                    ' 0.
                    If Not IsDBNull(drKnoten("R8Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R8Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 3→4 reads group R9. This block depends only on whether a matching row exists, not on
            ' the arm count chosen above.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 3 AND IDArmZu = 4")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R9Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R9Fahrrad")
                    If Not IsDBNull(drKnoten("R9KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R9KFZeinspurig")
                    If Not IsDBNull(drKnoten("R9PKW")) Then drRelation("RXPKW") = drKnoten("R9PKW")
                    If Not IsDBNull(drKnoten("R9LKW")) Then drRelation("RXLKW") = drKnoten("R9LKW")
                    If Not IsDBNull(drKnoten("R9LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R9LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R9Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R9Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                ' Each block commits separately, so rows from earlier blocks are already Unchanged
                ' when this one is committed.
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' The source arm 4 groups start here: R10 for 4→3, R11 for 4→2 and R12 for 4→1. Like
            ' every block, these run regardless of the combo's arm count, whenever a matching row
            ' exists.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 3")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R10Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R10Fahrrad")
                    If Not IsDBNull(drKnoten("R10KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R10KFZeinspurig")
                    If Not IsDBNull(drKnoten("R10PKW")) Then drRelation("RXPKW") = drKnoten("R10PKW")
                    If Not IsDBNull(drKnoten("R10LKW")) Then drRelation("RXLKW") = drKnoten("R10LKW")
                    If Not IsDBNull(drKnoten("R10LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R10LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R10Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R10Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 4→2 reads group R11, the same group that supplied arm 4's name.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 2")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R11Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R11Fahrrad")
                    If Not IsDBNull(drKnoten("R11KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R11KFZeinspurig")
                    If Not IsDBNull(drKnoten("R11PKW")) Then drRelation("RXPKW") = drKnoten("R11PKW")
                    If Not IsDBNull(drKnoten("R11LKW")) Then drRelation("RXLKW") = drKnoten("R11LKW")
                    If Not IsDBNull(drKnoten("R11LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R11LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R11Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R11Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If

            ' 4→1 reads the last group, R12, completing the twelve movements.
            drRelationen = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = 4 AND IDArmZu = 1")
            If drRelationen.Length = 1 Then
                drRelation = drRelationen(0)
                drRelation("RXFahrrad") = 0
                drRelation("RXKFZeinspurig") = 0
                drRelation("RXPKW") = 0
                drRelation("RXLKW") = 0
                drRelation("RXLKWlang") = 0
                drRelation("RXFahrzeug") = 0
                drRelation("RXQE") = 0
                If optFahrzeugeingabe1.Checked = True Then
                    If Not IsDBNull(drKnoten("R12Fahrrad")) Then drRelation("RXFahrrad") = drKnoten("R12Fahrrad")
                    If Not IsDBNull(drKnoten("R12KFZeinspurig")) Then drRelation("RXKFZeinspurig") = drKnoten("R12KFZeinspurig")
                    If Not IsDBNull(drKnoten("R12PKW")) Then drRelation("RXPKW") = drKnoten("R12PKW")
                    If Not IsDBNull(drKnoten("R12LKW")) Then drRelation("RXLKW") = drKnoten("R12LKW")
                    If Not IsDBNull(drKnoten("R12LKWlang")) Then drRelation("RXLKWlang") = drKnoten("R12LKWlang")
                    drRelation("RXFahrzeug") = 0
                    drRelation("RXQE") = 0
                Else
                    drRelation("RXFahrrad") = 0
                    drRelation("RXKFZeinspurig") = 0
                    drRelation("RXPKW") = 0
                    drRelation("RXLKW") = 0
                    drRelation("RXLKWlang") = 0
                    If Not IsDBNull(drKnoten("R12Fahrzeug")) Then drRelation("RXFahrzeug") = drKnoten("R12Fahrzeug")
                    drRelation("RXQE") = 0
                End If
                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
                ' This is the last calculation call; afterwards every relation row that was
                ' matched holds imported counts and is marked Unchanged.
                MakeBemessungDetailCalc(drRelation("IDPos"))
            End If
        End If
    End Sub

End Class
